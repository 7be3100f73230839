' Builds and sends heads-up display elements through the shared greeterAW object: six stacked text
' lines, a Hide/Show text button, an open picture and a first custom picture. Every method follows
' the same order. It fills the fields of greeterAW.Attributes one by one and then calls HudCreate,
' which uses whatever those fields hold at that moment. Because all callers share that one
' Attributes object, any field a method leaves unset keeps its value from the previous call. Each
' element ID is HUD_ID written as text followed by a fixed three-digit suffix, so a later call
' with the same session and suffix can update or destroy the same element. Exceptions are caught,
' logged to Error_Log.txt with the method's name, and not rethrown.
Imports System.Media
Imports AW
Imports System.ServiceModel
Imports System.Threading.Thread
Imports Ionic.Zip

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub HUDCreate5(ByVal session As Integer, ByVal show As Boolean)
        Try
            ' In Visual Basic, comparing a String to Nothing treats Nothing as an empty string.
            ' Empty text therefore takes the destroy branch, just as Nothing does.
            If TextHUD5 <> Nothing Then
                ' The measured width serves twice: once as the element's SizeX and once to shift X
                ' left, so the right edge of the text lines up with the offset.
                Dim varSizeHUD As Double = CalculateTheWidth(frmHUD.txtHUD5, TextHUD5)
                greeterAW.Attributes.HudElementType = AW.HudType.Text
                greeterAW.Attributes.HudElementText = TextHUD5
                ' The ID is built by string concatenation, not by addition. For example, if HUD_ID
                ' is 12, the result is "12605". HudDestroy below must build the same string to
                ' remove this element.
                greeterAW.Attributes.HudElementId = CStr(HUD_ID) & CStr(605)
                greeterAW.Attributes.HudElementSession = session
                greeterAW.Attributes.HudElementOrigin = AW.HudOrigin.TopRight
                greeterAW.Attributes.HudElementOpacity = CSng(HUDTextTransparency)
                ' With the TopRight origin, negative X moves the element left. For example, a
                ' width of 120 and HUDTextOffset of 10 give X = -130, which leaves the right edge
                ' 10 units in from the corner.
                greeterAW.Attributes.HudElementX = -(varSizeHUD + HUDTextOffset)
                greeterAW.Attributes.HudElementY = -(130 + HUDSizeHeight + HUDTextSpace * 5 + HUDTextOffset)
                greeterAW.Attributes.HudElementZ = 1
                ' Picks one of four fixed flag values from two conditions: whether coordinate text
                ' is set for this line, and whether flashing is on. The same four values recur in
                ' HUDCreate6 through HUDCreate10.
                If TextHUDcoords5 <> Nothing Then
                    If FlashHUD5 = True Then
                        greeterAW.Attributes.HudElementFlags = 273
                    Else
                        greeterAW.Attributes.HudElementFlags = 17
                    End If
                Else
                    If FlashHUD5 = True Then
                        greeterAW.Attributes.HudElementFlags = 272
                    Else
                        greeterAW.Attributes.HudElementFlags = 16
                    End If
                End If

                greeterAW.Attributes.HudElementColor = CType(HUDColor5, AW.Color)
                ' Hiding keeps the element's ID and position but sends a zero size. Calling again
                ' with show True restores the measured size without rebuilding the text.
                If show = True Then
                    greeterAW.Attributes.HudElementSizeX = varSizeHUD
                    greeterAW.Attributes.HudElementSizeY = 20 + HUDSizeHeight
                Else
                    greeterAW.Attributes.HudElementSizeX = 0
                    greeterAW.Attributes.HudElementSizeY = 0
                End If
                ' Uses every Attributes field set above. Any field this method did not touch goes
                ' out with the value left by the last HUD call on greeterAW.
                greeterAW.HudCreate()
            Else
                ' Removes the element for this session, using the same ID string the create branch
                ' builds. This lets clearing the text take down a line that was shown earlier.
                greeterAW.HudDestroy(session, CStr(HUD_ID) & CStr(605))
            End If
        Catch ex As Exception
            ' Only the message is logged, prefixed with the method name so that entries from the
            ' near-identical HUD methods can be told apart.
            frmHUD.WriteLog("Error_Log.txt", "HudCreate5 - " & ex.Message)
        End Try
    End Sub

    Private Sub HUDCreate6(ByVal session As Integer, ByVal show As Boolean)
        Try
            If TextHUD6 <> Nothing Then
                Dim varSizeHUD As Double = CalculateTheWidth(frmHUD.txtHUD6, TextHUD6)
                greeterAW.Attributes.HudElementType = AW.HudType.Text
                greeterAW.Attributes.HudElementText = TextHUD6
                greeterAW.Attributes.HudElementId = CStr(HUD_ID) & CStr(606)
                greeterAW.Attributes.HudElementSession = session
                greeterAW.Attributes.HudElementOrigin = AW.HudOrigin.TopRight
                greeterAW.Attributes.HudElementOpacity = CSng(HUDTextTransparency)
                greeterAW.Attributes.HudElementX = -(varSizeHUD + HUDTextOffset)
                greeterAW.Attributes.HudElementY = -(150 + HUDSizeHeight + HUDTextSpace * 6 + HUDTextOffset)
                greeterAW.Attributes.HudElementZ = 1
                If TextHUDcoords6 <> Nothing Then
                    If FlashHUD6 = True Then
                        greeterAW.Attributes.HudElementFlags = 273
                    Else
                        greeterAW.Attributes.HudElementFlags = 17
                    End If
                Else
                    If FlashHUD6 = True Then
                        greeterAW.Attributes.HudElementFlags = 272
                    Else
                        greeterAW.Attributes.HudElementFlags = 16
                    End If
                End If

                greeterAW.Attributes.HudElementColor = CType(HUDColor6, AW.Color)
                If show = True Then
                    greeterAW.Attributes.HudElementSizeX = varSizeHUD
                    greeterAW.Attributes.HudElementSizeY = 20 + HUDSizeHeight
                Else
                    greeterAW.Attributes.HudElementSizeX = 0
                    greeterAW.Attributes.HudElementSizeY = 0
                End If
                greeterAW.HudCreate()
            Else
                ' Destroys the element under suffix 606, matching the ID built in the create
                ' branch.
                greeterAW.HudDestroy(session, CStr(HUD_ID) & CStr(606))
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreate6 - " & ex.Message)
        End Try
    End Sub

    Private Sub HUDCreate7(ByVal session As Integer, ByVal show As Boolean)
        Try
            If TextHUD7 <> Nothing Then
                Dim varSizeHUD As Double = CalculateTheWidth(frmHUD.txtHUD7, TextHUD7)
                greeterAW.Attributes.HudElementType = AW.HudType.Text
                greeterAW.Attributes.HudElementText = TextHUD7
                greeterAW.Attributes.HudElementId = CStr(HUD_ID) & CStr(607)
                greeterAW.Attributes.HudElementSession = session
                greeterAW.Attributes.HudElementOrigin = AW.HudOrigin.TopRight
                greeterAW.Attributes.HudElementOpacity = CSng(HUDTextTransparency)
                greeterAW.Attributes.HudElementX = -(varSizeHUD + HUDTextOffset)
                greeterAW.Attributes.HudElementY = -(170 + HUDSizeHeight + HUDTextSpace * 7 + HUDTextOffset)
                greeterAW.Attributes.HudElementZ = 1
                If TextHUDcoords7 <> Nothing Then
                    If FlashHUD7 = True Then
                        greeterAW.Attributes.HudElementFlags = 273
                    Else
                        greeterAW.Attributes.HudElementFlags = 17
                    End If
                Else
                    If FlashHUD7 = True Then
                        greeterAW.Attributes.HudElementFlags = 272
                    Else
                        greeterAW.Attributes.HudElementFlags = 16
                    End If
                End If

                greeterAW.Attributes.HudElementColor = CType(HUDColor7, AW.Color)
                If show = True Then
                    greeterAW.Attributes.HudElementSizeX = varSizeHUD
                    greeterAW.Attributes.HudElementSizeY = 20 + HUDSizeHeight
                Else
                    greeterAW.Attributes.HudElementSizeX = 0
                    greeterAW.Attributes.HudElementSizeY = 0
                End If
                greeterAW.HudCreate()
            Else
                greeterAW.HudDestroy(session, CStr(HUD_ID) & CStr(607))
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreate7 - " & ex.Message)
        End Try
    End Sub

    Private Sub HUDCreate8(ByVal session As Integer, ByVal show As Boolean)
        Try
            If TextHUD8 <> Nothing Then
                Dim varSizeHUD As Double = CalculateTheWidth(frmHUD.txtHUD8, TextHUD8)
                greeterAW.Attributes.HudElementType = AW.HudType.Text
                greeterAW.Attributes.HudElementText = TextHUD8
                greeterAW.Attributes.HudElementId = CStr(HUD_ID) & CStr(608)
                greeterAW.Attributes.HudElementSession = session
                greeterAW.Attributes.HudElementOrigin = AW.HudOrigin.TopRight
                greeterAW.Attributes.HudElementOpacity = CSng(HUDTextTransparency)
                greeterAW.Attributes.HudElementX = -(varSizeHUD + HUDTextOffset)
                greeterAW.Attributes.HudElementY = -(190 + HUDSizeHeight + HUDTextSpace * 8 + HUDTextOffset)
                greeterAW.Attributes.HudElementZ = 1
                If TextHUDcoords8 <> Nothing Then
                    If FlashHUD8 = True Then
                        greeterAW.Attributes.HudElementFlags = 273
                    Else
                        greeterAW.Attributes.HudElementFlags = 17
                    End If
                Else
                    If FlashHUD8 = True Then
                        greeterAW.Attributes.HudElementFlags = 272
                    Else
                        greeterAW.Attributes.HudElementFlags = 16
                    End If
                End If

                greeterAW.Attributes.HudElementColor = CType(HUDColor8, AW.Color)
                If show = True Then
                    greeterAW.Attributes.HudElementSizeX = varSizeHUD
                    greeterAW.Attributes.HudElementSizeY = 20 + HUDSizeHeight
                Else
                    greeterAW.Attributes.HudElementSizeX = 0
                    greeterAW.Attributes.HudElementSizeY = 0
                End If
                greeterAW.HudCreate()
            Else
                greeterAW.HudDestroy(session, CStr(HUD_ID) & CStr(608))
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreate8 - " & ex.Message)
        End Try
    End Sub

    Private Sub HUDCreate9(ByVal session As Integer, ByVal show As Boolean)
        Try
            If TextHUD9 <> Nothing Then
                Dim varSizeHUD As Double = CalculateTheWidth(frmHUD.txtHUD9, TextHUD9)
                greeterAW.Attributes.HudElementType = AW.HudType.Text
                greeterAW.Attributes.HudElementText = TextHUD9
                greeterAW.Attributes.HudElementId = CStr(HUD_ID) & CStr(609)
                greeterAW.Attributes.HudElementSession = session
                greeterAW.Attributes.HudElementOrigin = AW.HudOrigin.TopRight
                greeterAW.Attributes.HudElementOpacity = CSng(HUDTextTransparency)
                greeterAW.Attributes.HudElementX = -(varSizeHUD + HUDTextOffset)
                greeterAW.Attributes.HudElementY = -(210 + HUDSizeHeight + HUDTextSpace * 9 + HUDTextOffset)
                greeterAW.Attributes.HudElementZ = 1
                If TextHUDcoords9 <> Nothing Then
                    If FlashHUD9 = True Then
                        greeterAW.Attributes.HudElementFlags = 273
                    Else
                        greeterAW.Attributes.HudElementFlags = 17
                    End If
                Else
                    If FlashHUD9 = True Then
                        greeterAW.Attributes.HudElementFlags = 272
                    Else
                        greeterAW.Attributes.HudElementFlags = 16
                    End If
                End If

                greeterAW.Attributes.HudElementColor = CType(HUDColor9, AW.Color)
                If show = True Then
                    greeterAW.Attributes.HudElementSizeX = varSizeHUD
                    greeterAW.Attributes.HudElementSizeY = 20 + HUDSizeHeight
                Else
                    greeterAW.Attributes.HudElementSizeX = 0
                    greeterAW.Attributes.HudElementSizeY = 0
                End If
                greeterAW.HudCreate()
            Else
                greeterAW.HudDestroy(session, CStr(HUD_ID) & CStr(609))
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreate9 - " & ex.Message)
        End Try
    End Sub

    Private Sub HUDCreate10(ByVal session As Integer, ByVal show As Boolean)
        Try
            If TextHUD10 <> Nothing Then
                Dim varSizeHUD As Double = CalculateTheWidth(frmHUD.txtHUD10, TextHUD10)
                greeterAW.Attributes.HudElementType = AW.HudType.Text
                greeterAW.Attributes.HudElementText = TextHUD10
                greeterAW.Attributes.HudElementId = CStr(HUD_ID) & CStr(610)
                greeterAW.Attributes.HudElementSession = session
                greeterAW.Attributes.HudElementOrigin = AW.HudOrigin.TopRight
                greeterAW.Attributes.HudElementOpacity = CSng(HUDTextTransparency)
                greeterAW.Attributes.HudElementX = -(varSizeHUD + HUDTextOffset)
                ' Base 230 = 20*10 + 30, plus ten spacings. With spacing 2, offset 10 and
                ' HUDSizeHeight 0, this gives Y = -260.
                greeterAW.Attributes.HudElementY = -(230 + HUDSizeHeight + HUDTextSpace * 10 + HUDTextOffset)
                greeterAW.Attributes.HudElementZ = 1
                If TextHUDcoords10 <> Nothing Then
                    If FlashHUD10 = True Then
                        greeterAW.Attributes.HudElementFlags = 273
                    Else
                        greeterAW.Attributes.HudElementFlags = 17
                    End If
                Else
                    If FlashHUD10 = True Then
                        greeterAW.Attributes.HudElementFlags = 272
                    Else
                        greeterAW.Attributes.HudElementFlags = 16
                    End If
                End If

                greeterAW.Attributes.HudElementColor = CType(HUDColor10, AW.Color)
                If show = True Then
                    greeterAW.Attributes.HudElementSizeX = varSizeHUD
                    greeterAW.Attributes.HudElementSizeY = 20 + HUDSizeHeight
                Else
                    greeterAW.Attributes.HudElementSizeX = 0
                    greeterAW.Attributes.HudElementSizeY = 0
                End If
                greeterAW.HudCreate()
            Else
                greeterAW.HudDestroy(session, CStr(HUD_ID) & CStr(610))
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreate10 - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the fixed-size toggle label at the top-right corner. Unlike the text lines, it is
    ''' always created and never destroyed here.
    ''' </summary>
    Private Sub HUDCreateHide(ByVal session As Integer, ByVal show As Boolean)
        Try
            greeterAW.Attributes.HudElementType = AW.HudType.Text
            ' The label is "Hide" when show is False and "Show" when show is True.
            If show = False Then
                greeterAW.Attributes.HudElementText = "Hide"
            Else
                greeterAW.Attributes.HudElementText = "Show"
            End If

            greeterAW.Attributes.HudElementId = CStr(HUD_ID) & CStr(655)
            greeterAW.Attributes.HudElementSession = session
            greeterAW.Attributes.HudElementOrigin = AW.HudOrigin.TopRight
            greeterAW.Attributes.HudElementOpacity = CSng(HUDTextTransparency)
            ' The label is a fixed 40 units wide, so X = -(40 + HUDTextOffset) puts its right edge
            ' at the same inset as the text lines. For example, an offset of 10 gives X = -50.
            greeterAW.Attributes.HudElementX = -(40 + HUDTextOffset)
            ' Places the label one 20-unit row from the top, above the text lines, whose bases
            ' start at 130.
            greeterAW.Attributes.HudElementY = -(20 + HUDTextOffset)
            greeterAW.Attributes.HudElementZ = 1
            ' Uses a single fixed flag value, with no flashing or coordinate variants as the text
            ' lines have.
            greeterAW.Attributes.HudElementFlags = 17
            greeterAW.Attributes.HudElementColor = CType(HUDColorHide, AW.Color)
            ' The size goes through SetInt with literals rather than through the Attributes
            ' properties. It is always 40 by 20, whatever value show has.
            greeterAW.SetInt(Attributes.HudElementSizeX, 40)
            greeterAW.SetInt(Attributes.HudElementSizeY, 20)
            greeterAW.HudCreate()
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreateHide - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the open picture element under suffix 656, placed by the originShow setting and its
    ''' offsets. It has no show or hide switch and no destroy branch.
    ''' </summary>
    Private Sub HUDCreateHidePic(ByVal session As Integer)
        Try
            greeterAW.Attributes.HudElementType = AW.HudType.Pic
            greeterAW.Attributes.HudElementText = HUDPicOpen
            greeterAW.Attributes.HudElementId = CStr(HUD_ID) & CStr(656)
            greeterAW.Attributes.HudElementSession = session
            ' The same originShow value both sets the HUD origin and selects the X and Y formula
            ' below, so the two cannot disagree.
            greeterAW.Attributes.HudElementOrigin = originShow
            greeterAW.Attributes.HudElementOpacity = CSng(HUDPicTransparencyShow)
            ' Each case shifts the picture by its own width or height, or half of it, so that the
            ' offsets count from the chosen edge. For example, TopRight with width 64 and RL
            ' offset 5 gives X = -69. An origin outside these nine cases leaves X and Y as they
            ' were before this method ran.
            Select Case originShow
                Case AW.HudOrigin.TopLeft
                    greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                    greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                Case AW.HudOrigin.TopCenter
                    greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2) + int_PicHUDOpenOffsetRL
                    greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                Case AW.HudOrigin.TopRight
                    greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                    greeterAW.Attributes.HudElementY = int_PicHUDOpenOffsetUD
                Case AW.HudOrigin.CenterLeft
                    greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                    greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                ' The Center case ignores both offset settings and only centres the picture on the
                ' origin.
                Case AW.HudOrigin.Center
                    greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2)
                    greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2)
                Case AW.HudOrigin.CenterRight
                    greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                    greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight / 2 + int_PicHUDOpenOffsetUD)
                Case AW.HudOrigin.BottomLeft
                    greeterAW.Attributes.HudElementX = int_PicHUDOpenOffsetRL
                    greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                Case AW.HudOrigin.BottomCenter
                    greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth / 2 + int_PicHUDOpenOffsetRL)
                    greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
                Case AW.HudOrigin.BottomRight
                    greeterAW.Attributes.HudElementX = -(HUDPicOpenWidth + int_PicHUDOpenOffsetRL)
                    greeterAW.Attributes.HudElementY = -(HUDPicOpenHeight + int_PicHUDOpenOffsetUD)
            End Select
            greeterAW.Attributes.HudElementZ = 1
            ' Flashing picks between two fixed flag values. Neither depends on coordinate
            ' settings, unlike the text and Pic1 elements.
            If FlashPicShow = True Then
                greeterAW.Attributes.HudElementFlags = 259
            Else
                greeterAW.Attributes.HudElementFlags = 3
            End If

            greeterAW.Attributes.HudElementColor = CType(int_PicColorShow, AW.Color)
            ' The picture is always sent at its configured full size. Here the size also feeds the
            ' position formulas above, so changing one without the other moves the picture.
            greeterAW.Attributes.HudElementSizeX = HUDPicOpenWidth
            greeterAW.Attributes.HudElementSizeY = HUDPicOpenHeight
            greeterAW.HudCreate()
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreateHidePic - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the first custom picture under suffix 601. Its origin, offsets, size, colour, opacity
    ''' and Z order come from its own settings. Most fields go through SetInt and SetString instead
    ''' of the Attributes properties, but they end up in the same shared state that HudCreate reads.
    ''' </summary>
    Public Sub HUDCreatePic1(ByVal session As Integer, ByVal show As Boolean)
        Try
            ' An empty or Nothing picture name, which VB string comparison treats alike, takes the
            ' destroy branch.
            If HUDPic1 <> Nothing Then
                greeterAW.Attributes.HudElementType = AW.HudType.Pic
                greeterAW.SetString(Attributes.HudElementText, HUDPic1)
                ' The concatenated ID string, for example "12601" when HUD_ID is 12, is handed to
                ' SetInt. This relies on VB converting the string implicitly.
                greeterAW.SetInt(Attributes.HudElementId, (CStr(HUD_ID) & CStr(601)))
                greeterAW.SetInt(Attributes.HudElementSession, session)
                greeterAW.SetInt(Attributes.HudElementOrigin, origin1)
                greeterAW.Attributes.HudElementOpacity = CSng(HUDPicTransparency1)
                ' Uses the same per-origin placement formulas as HUDCreateHidePic, applied to this
                ' picture's own width, height and offsets.
                Select Case origin1
                    Case AW.HudOrigin.TopLeft
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL1
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD1
                    Case AW.HudOrigin.TopCenter
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth1 / 2) + int_PicHUDOffsetRL1
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD1
                    Case AW.HudOrigin.TopRight
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth1 + int_PicHUDOffsetRL1)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD1
                    Case AW.HudOrigin.CenterLeft
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL1
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight1 / 2 + int_PicHUDOffsetUD1)
                    Case AW.HudOrigin.Center
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth1 / 2)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight1 / 2)
                    Case AW.HudOrigin.CenterRight
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth1 + int_PicHUDOffsetRL1)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight1 / 2 + int_PicHUDOffsetUD1)
                    Case AW.HudOrigin.BottomLeft
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL1
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight1 + int_PicHUDOffsetUD1)
                    Case AW.HudOrigin.BottomCenter
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth1 / 2 + int_PicHUDOffsetRL1)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight1 + int_PicHUDOffsetUD1)
                    Case AW.HudOrigin.BottomRight
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth1 + int_PicHUDOffsetRL1)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight1 + int_PicHUDOffsetUD1)
                End Select
                ' Z order comes from a setting here, while every text element is fixed at 1. This
                ' lets the picture be layered against them.
                greeterAW.SetInt(Attributes.HudElementZ, int_Zorder1)
                If FlashPic1 = True Then
                    ' Or is not short-circuited in VB, so both conditions are always evaluated.
                    ' Either a coordinate string or HUDPicHide = 1 selects the odd flag value of
                    ' the pair.
                    If HUDPicCoords1 <> Nothing Or HUDPicHide = 1 Then
                        greeterAW.SetInt(Attributes.HudElementFlags, 275)
                    Else
                        greeterAW.SetInt(Attributes.HudElementFlags, 274)
                    End If
                Else
                    If HUDPicCoords1 <> Nothing Or HUDPicHide = 1 Then
                        greeterAW.SetInt(Attributes.HudElementFlags, 19)
                    Else
                        greeterAW.SetInt(Attributes.HudElementFlags, 18)
                    End If
                End If
                greeterAW.Attributes.HudElementColor = CType(int_PicColor1, AW.Color)
                ' As with the text lines, hiding sends a 0 by 0 size under the same ID, so the
                ' element is kept in place and not removed.
                If show = True Then
                    greeterAW.SetInt(Attributes.HudElementSizeX, int_PicHUDWidth1)
                    greeterAW.SetInt(Attributes.HudElementSizeY, int_PicHUDHeight1)
                Else
                    greeterAW.SetInt(Attributes.HudElementSizeX, 0)
                    greeterAW.SetInt(Attributes.HudElementSizeY, 0)
                End If
                greeterAW.HudCreate()
            Else
                ' Builds the same 601 ID string as the create branch, so an element made there is
                ' the one removed.
                greeterAW.HudDestroy(session, CStr(HUD_ID) & CStr(601))
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreatePic1 - " & ex.Message)
        End Try
    End Sub
End Class
