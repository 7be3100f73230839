' Builds, resizes or removes picture HUD elements for one user session, shows a floating desktop
' notice, writes help text and automatic translations into the txtAW chat box, and loads a world's
' jump points from an INI file. Each HUD method writes one element's settings into greeterAW's
' shared attributes and ends with HudCreate or HudDestroy, so those writes and the final call
' belong together as one sequence. The numbered picture methods are copies that differ only in
' their numbered fields and ID suffix. Translation goes through the LanguageServiceClient, and the
' result is echoed locally and optionally sent to the bot owner or to every user. All exceptions
' are caught: the HUD methods log them and the others discard them.
Imports AW.Core
Imports System.Drawing
Imports System.IO
Imports Ionic.Zip
Imports System.Xml.XPath
Imports System.Speech.Synthesis
Imports System.Speech.Synthesis.TtsEngine
Imports System.Windows
Imports System.Media
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Converters

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows picture slot 7 to one session, or sends it with width and height 0 when show is False.
    ''' If no picture path is set, it destroys the slot instead, so clearing HUDPic7 and calling
    ''' this again removes the element.
    ''' </summary>
    Public Sub HUDCreatePic7(ByVal session As Integer, ByVal show As Boolean)
        Try
            ' This parses as (HUDPic7 = Nothing) = False. For a String, = Nothing also matches an
            ' empty string, so both an empty path and Nothing take the destroy branch.
            If HUDPic7 = Nothing = False Then
                greeterAW.Attributes.HudElementType = AW.HudType.AW_HUD_PICTURE
                greeterAW.SetString(AW.Attributes.AW_HUD_PICTURE_PATH, HUDPic7)
                ' & joins text, not numbers: with HUD_ID 5 this gives "5607", which becomes the
                ' integer 5607. The HudDestroy call below builds the same expression, so both
                ' branches address the same element.
                greeterAW.SetInt(AW.Attributes.AW_HUD_UNIQUEIDENTIFIER, HUD_ID & 607)
                greeterAW.SetInt(AW.Attributes.AW_ATTRIBUTE_SESSIONID, session)
                greeterAW.SetInt(AW.Attributes.AW_HUD_ABSOLUTE_LOC, origin7)
                greeterAW.Attributes.HudElementOpacity = HUDPicTransparency7
                ' X and Y are measured from origin7. Right and lower origins subtract the
                ' element's full or half size plus the offset. For example, with width 100, height
                ' 60, RL offset 10 and UD offset 5, RightUpperCorner gives X -110 and Y 5, and
                ' LeftLowerCorner gives X 10 and Y -65.
                Select Case origin7
                    Case AW.HudOrigin.LeftUpperCorner
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL7
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD7
                    Case AW.HudOrigin.UpperCenter
                        ' With width 100 and RL offset 10, this gives -(50) + 10 = -40.
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth7 / 2) + int_PicHUDOffsetRL7
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD7
                    Case AW.HudOrigin.RightUpperCorner
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth7 + int_PicHUDOffsetRL7)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD7
                    Case AW.HudOrigin.LeftCenter
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL7
                        ' With height 60 and UD offset 5, this gives Y = -(30 + 5) = -35.
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight7 / 2 + int_PicHUDOffsetUD7)
                    Case AW.HudOrigin.Center
                        ' Center applies neither offset, so int_PicHUDOffsetRL7 and
                        ' int_PicHUDOffsetUD7 have no effect for this origin.
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth7 / 2)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight7 / 2)
                    Case AW.HudOrigin.RightCenter
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth7 + int_PicHUDOffsetRL7)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight7 / 2 + int_PicHUDOffsetUD7)
                    Case AW.HudOrigin.LeftLowerCorner
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL7
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight7 + int_PicHUDOffsetUD7)
                    Case AW.HudOrigin.LowerCenter
                        ' With width 100 and RL offset 10, this gives X = -(50 + 10) = -60.
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth7 / 2 + int_PicHUDOffsetRL7)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight7 + int_PicHUDOffsetUD7)
                    Case AW.HudOrigin.RightLowerCorner
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth7 + int_PicHUDOffsetRL7)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight7 + int_PicHUDOffsetUD7)
                End Select
                greeterAW.SetInt(AW.Attributes.AW_HUD_Z_ORDER, int_Zorder7)
                ' Two independent conditions pick one of four constant flag words: the FlashPic7
                ' setting and whether HUDPicCoords7 holds a value.
                If FlashPic7 = True Then
                    If HUDPicCoords7 = Nothing = False Then
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H113)
                    Else
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H112)
                    End If
                Else
                    If HUDPicCoords7 = Nothing = False Then
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H13)
                    Else
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H12)
                    End If
                End If
                greeterAW.Attributes.HudElementColor = int_PicColor7
                ' Hiding keeps the element alive by resending it at zero size rather than
                ' destroying it, so a later call with show True can display the same ID again.
                If show Then
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_WIDTH, int_PicHUDWidth7)
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_HEIGHT, int_PicHUDHeight7)
                Else
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_WIDTH, 0)
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_HEIGHT, 0)
                End If
                ' This comes last because it uses the attributes currently set on greeterAW.
                ' Anything set after this call only affects the next element created.
                greeterAW.HudCreate()
            Else
                ' Destroys the element using the same concatenated ID as the create branch. No
                ' attributes are written on this path.
                greeterAW.HudDestroy(session, HUD_ID & 607)
            End If
        Catch ex As Exception
            ' Only the exception message is logged. The method-name prefix tells the numbered
            ' slots apart in Error_Log.txt.
            frmHUD.WriteLog("Error_Log.txt", "HudCreatePic7 - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Slot 8 copy of HUDCreatePic7, reading the fields ending in 8 and using ID suffix 608. Any
    ''' change to the layout or flag logic has to be repeated in every numbered copy.
    ''' </summary>
    Public Sub HUDCreatePic8(ByVal session As Integer, ByVal show As Boolean)
        Try
            If HUDPic8 = Nothing = False Then
                greeterAW.Attributes.HudElementType = AW.HudType.AW_HUD_PICTURE
                greeterAW.SetString(AW.Attributes.AW_HUD_PICTURE_PATH, HUDPic8)
                ' With HUD_ID 5 this becomes 5608.
                greeterAW.SetInt(AW.Attributes.AW_HUD_UNIQUEIDENTIFIER, HUD_ID & 608)
                greeterAW.SetInt(AW.Attributes.AW_ATTRIBUTE_SESSIONID, session)
                greeterAW.SetInt(AW.Attributes.AW_HUD_ABSOLUTE_LOC, origin8)
                greeterAW.Attributes.HudElementOpacity = HUDPicTransparency8
                ' The origin cases compute the same values as in slot 7, using the width, height
                ' and offsets for slot 8.
                Select Case origin8
                    Case AW.HudOrigin.LeftUpperCorner
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL8
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD8
                    Case AW.HudOrigin.UpperCenter
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth8 / 2) + int_PicHUDOffsetRL8
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD8
                    Case AW.HudOrigin.RightUpperCorner
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth8 + int_PicHUDOffsetRL8)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD8
                    Case AW.HudOrigin.LeftCenter
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL8
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight8 / 2 + int_PicHUDOffsetUD8)
                    Case AW.HudOrigin.Center
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth8 / 2)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight8 / 2)
                    Case AW.HudOrigin.RightCenter
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth8 + int_PicHUDOffsetRL8)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight8 / 2 + int_PicHUDOffsetUD8)
                    Case AW.HudOrigin.LeftLowerCorner
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL8
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight8 + int_PicHUDOffsetUD8)
                    Case AW.HudOrigin.LowerCenter
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth8 / 2 + int_PicHUDOffsetRL8)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight8 + int_PicHUDOffsetUD8)
                    Case AW.HudOrigin.RightLowerCorner
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth8 + int_PicHUDOffsetRL8)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight8 + int_PicHUDOffsetUD8)
                End Select
                greeterAW.SetInt(AW.Attributes.AW_HUD_Z_ORDER, int_Zorder8)
                ' The flag choice follows the same two conditions as slot 7, using FlashPic8 and
                ' HUDPicCoords8.
                If FlashPic8 = True Then
                    If HUDPicCoords8 = Nothing = False Then
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H113)
                    Else
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H112)
                    End If
                Else
                    If HUDPicCoords8 = Nothing = False Then
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H13)
                    Else
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H12)
                    End If
                End If
                greeterAW.Attributes.HudElementColor = int_PicColor8
                If show Then
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_WIDTH, int_PicHUDWidth8)
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_HEIGHT, int_PicHUDHeight8)
                Else
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_WIDTH, 0)
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_HEIGHT, 0)
                End If
                greeterAW.HudCreate()
            Else
                greeterAW.HudDestroy(session, HUD_ID & 608)
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreatePic8 - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Slot 9 copy, reading the fields ending in 9 and using ID suffix 609. The create and destroy
    ''' branches build the same ID.
    ''' </summary>
    Public Sub HUDCreatePic9(ByVal session As Integer, ByVal show As Boolean)
        Try
            If HUDPic9 = Nothing = False Then
                greeterAW.Attributes.HudElementType = AW.HudType.AW_HUD_PICTURE
                greeterAW.SetString(AW.Attributes.AW_HUD_PICTURE_PATH, HUDPic9)
                greeterAW.SetInt(AW.Attributes.AW_HUD_UNIQUEIDENTIFIER, HUD_ID & 609)
                greeterAW.SetInt(AW.Attributes.AW_ATTRIBUTE_SESSIONID, session)
                greeterAW.SetInt(AW.Attributes.AW_HUD_ABSOLUTE_LOC, origin9)
                greeterAW.Attributes.HudElementOpacity = HUDPicTransparency9
                Select Case origin9
                    Case AW.HudOrigin.LeftUpperCorner
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL9
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD9
                    Case AW.HudOrigin.UpperCenter
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth9 / 2) + int_PicHUDOffsetRL9
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD9
                    Case AW.HudOrigin.RightUpperCorner
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth9 + int_PicHUDOffsetRL9)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD9
                    Case AW.HudOrigin.LeftCenter
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL9
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight9 / 2 + int_PicHUDOffsetUD9)
                    Case AW.HudOrigin.Center
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth9 / 2)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight9 / 2)
                    Case AW.HudOrigin.RightCenter
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth9 + int_PicHUDOffsetRL9)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight9 / 2 + int_PicHUDOffsetUD9)
                    Case AW.HudOrigin.LeftLowerCorner
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL9
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight9 + int_PicHUDOffsetUD9)
                    Case AW.HudOrigin.LowerCenter
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth9 / 2 + int_PicHUDOffsetRL9)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight9 + int_PicHUDOffsetUD9)
                    Case AW.HudOrigin.RightLowerCorner
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth9 + int_PicHUDOffsetRL9)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight9 + int_PicHUDOffsetUD9)
                End Select
                greeterAW.SetInt(AW.Attributes.AW_HUD_Z_ORDER, int_Zorder9)
                If FlashPic9 = True Then
                    If HUDPicCoords9 = Nothing = False Then
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H113)
                    Else
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H112)
                    End If
                Else
                    If HUDPicCoords9 = Nothing = False Then
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H13)
                    Else
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H12)
                    End If
                End If
                greeterAW.Attributes.HudElementColor = int_PicColor9
                If show Then
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_WIDTH, int_PicHUDWidth9)
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_HEIGHT, int_PicHUDHeight9)
                Else
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_WIDTH, 0)
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_HEIGHT, 0)
                End If
                greeterAW.HudCreate()
            Else
                greeterAW.HudDestroy(session, HUD_ID & 609)
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreatePic9 - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Slot 10 copy, reading the fields ending in 10 and using ID suffix 610. With HUD_ID 5 the ID
    ''' is 5610.
    ''' </summary>
    Public Sub HUDCreatePic10(ByVal session As Integer, ByVal show As Boolean)
        Try
            If HUDPic10 = Nothing = False Then
                greeterAW.Attributes.HudElementType = AW.HudType.AW_HUD_PICTURE
                greeterAW.SetString(AW.Attributes.AW_HUD_PICTURE_PATH, HUDPic10)
                greeterAW.SetInt(AW.Attributes.AW_HUD_UNIQUEIDENTIFIER, HUD_ID & 610)
                greeterAW.SetInt(AW.Attributes.AW_ATTRIBUTE_SESSIONID, session)
                greeterAW.SetInt(AW.Attributes.AW_HUD_ABSOLUTE_LOC, origin10)
                greeterAW.Attributes.HudElementOpacity = HUDPicTransparency10
                Select Case origin10
                    Case AW.HudOrigin.LeftUpperCorner
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL10
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD10
                    Case AW.HudOrigin.UpperCenter
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth10 / 2) + int_PicHUDOffsetRL10
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD10
                    Case AW.HudOrigin.RightUpperCorner
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth10 + int_PicHUDOffsetRL10)
                        greeterAW.Attributes.HudElementY = int_PicHUDOffsetUD10
                    Case AW.HudOrigin.LeftCenter
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL10
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight10 / 2 + int_PicHUDOffsetUD10)
                    Case AW.HudOrigin.Center
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth10 / 2)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight10 / 2)
                    Case AW.HudOrigin.RightCenter
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth10 + int_PicHUDOffsetRL10)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight10 / 2 + int_PicHUDOffsetUD10)
                    Case AW.HudOrigin.LeftLowerCorner
                        greeterAW.Attributes.HudElementX = int_PicHUDOffsetRL10
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight10 + int_PicHUDOffsetUD10)
                    Case AW.HudOrigin.LowerCenter
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth10 / 2 + int_PicHUDOffsetRL10)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight10 + int_PicHUDOffsetUD10)
                    Case AW.HudOrigin.RightLowerCorner
                        greeterAW.Attributes.HudElementX = -(int_PicHUDWidth10 + int_PicHUDOffsetRL10)
                        greeterAW.Attributes.HudElementY = -(int_PicHUDHeight10 + int_PicHUDOffsetUD10)
                End Select
                greeterAW.SetInt(AW.Attributes.AW_HUD_Z_ORDER, int_Zorder10)
                If FlashPic10 = True Then
                    If HUDPicCoords10 = Nothing = False Then
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H113)
                    Else
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H112)
                    End If
                Else
                    If HUDPicCoords10 = Nothing = False Then
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H13)
                    Else
                        greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H12)
                    End If
                End If
                greeterAW.Attributes.HudElementColor = int_PicColor10
                If show Then
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_WIDTH, int_PicHUDWidth10)
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_HEIGHT, int_PicHUDHeight10)
                Else
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_WIDTH, 0)
                    greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_HEIGHT, 0)
                End If
                greeterAW.HudCreate()
            Else
                greeterAW.HudDestroy(session, HUD_ID & 610)
            End If
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreatePic10 - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the HUDPicOpen picture under ID suffix 656 at originShow. Unlike the numbered slots,
    ''' it never checks the path and never destroys the element. It also writes no X, Y or Z order
    ''' attribute.
    ''' </summary>
    Public Sub HUDCreatePicHide(ByVal session As Integer, ByVal show As Boolean)
        Try
            greeterAW.Attributes.HudElementType = AW.HudType.AW_HUD_PICTURE
            greeterAW.SetString(AW.Attributes.AW_HUD_PICTURE_PATH, HUDPicOpen)
            greeterAW.SetInt(AW.Attributes.AW_HUD_UNIQUEIDENTIFIER, HUD_ID & 656)
            greeterAW.SetInt(AW.Attributes.AW_ATTRIBUTE_SESSIONID, session)
            greeterAW.SetInt(AW.Attributes.AW_HUD_ABSOLUTE_LOC, originShow)
            greeterAW.Attributes.HudElementOpacity = HUDPicTransparencyShow
            ' Only the flash setting chooses between the two flag words here. There is no
            ' coordinates check.
            If FlashPicShow = True Then
                greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H103)
            Else
                greeterAW.SetInt(AW.Attributes.AW_HUD_TYPEANDFLAGS, &H3)
            End If
            greeterAW.Attributes.HudElementColor = int_PicColorShow
            ' When show is False, it sends a zero size, as the numbered slots do, so the element
            ' with ID 656 stays in place.
            If show Then
                greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_WIDTH, HUDPicOpenWidth)
                greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_HEIGHT, HUDPicOpenHeight)
            Else
                greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_WIDTH, 0)
                greeterAW.SetInt(AW.Attributes.AW_HUD_PICTURE_HEIGHT, 0)
            End If
            greeterAW.HudCreate()
        Catch ex As Exception
            frmHUD.WriteLog("Error_Log.txt", "HudCreatePicHide - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows mess in a new frmShowHUD popup styled from the HUD settings, without leaving focus on
    ''' the popup. Any error is silently ignored, so a failure simply shows nothing.
    ''' </summary>
    Private Sub EventsHUD(ByVal mess As String)
        Try
            ' The active window is saved before the popup appears so focus can be handed back to
            ' it afterwards.
            Dim active As Integer = User32.GetActiveWindow()
            Dim HUDMess As New frmShowHUD
            HUDMess.BackColor = Nothing
            ' Any pixel in the popup painted in Form1's background colour is drawn transparent.
            ' The label text is then the visible part, unless HUDBackEnabled gives the label its
            ' own back colour.
            HUDMess.TransparencyKey = Me.BackColor
            HUDMess.Label1.Text = mess
            HUDMess.Label1.ForeColor = HUDColor
            If HUDBackEnabled Then
                HUDMess.Label1.BackColor = HUDBackColor
            End If
            ' Keeps the label's current font family and replaces only the size and bold style.
            If HUDBoldFont Then
                HUDMess.Label1.Font = New Font(HUDMess.Label1.Font.FontFamily, HUDSize, FontStyle.Bold)
            Else
                HUDMess.Label1.Font = New Font(HUDMess.Label1.Font.FontFamily, HUDSize)
            End If
            ' The Windows Forms timer interval is in milliseconds. What happens on each tick is
            ' decided inside frmShowHUD.
            HUDMess.Timer1.Interval = HUDTime
            ' The popup is shown through the native call on its handle instead of Show.
            ' SetActiveWindow then gives focus back to the window saved earlier, so the user's
            ' typing stays where it was.
            ShowWindow(HUDMess.Handle, 8)
            User32.SetActiveWindow(active)
            Dim desktopSize As System.Drawing.Rectangle = Screen.PrimaryScreen.WorkingArea
            ' Centres the popup horizontally on the primary working area. For example, a working
            ' area 1920 wide and a popup 400 wide give Left 760. The vertical position is left as
            ' the form sets it.
            HUDMess.Left = (Screen.PrimaryScreen.WorkingArea.Width - HUDMess.Width) / 2
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Appends the whisper-command help to txtAW as red lines.
    ''' </summary>
    Private Sub HelpAW()
        ' Each line moves the caret to the end and sets the colour before assigning SelectedText,
        ' because SelectedText inserts at the caret using the current selection formatting.
        ' Dropping either step would put the text in the wrong place or the wrong colour.
        txtAW.SelectionStart = Len(txtAW.Text)
        ' The hanging indent is in pixels, so a wrapped help line continues indented under its
        ' first line.
        txtAW.SelectionHangingIndent = 120
        txtAW.SelectionColor = Color.Red
        txtAW.SelectedText = vbTab & "Whisper these commands to the bot:" & vbCrLf
        txtAW.SelectionStart = Len(txtAW.Text)
        txtAW.SelectionColor = Color.Red
        txtAW.SelectedText = vbTab & "Users   (Gets a list of all users near the bot)" & vbCrLf
        txtAW.SelectionStart = Len(txtAW.Text)
        txtAW.SelectionColor = Color.Red
        txtAW.SelectedText = vbTab & "Info [Name]   (Gets the information about a certain user)" & vbCrLf
        txtAW.SelectionStart = Len(txtAW.Text)
        txtAW.SelectionColor = Color.Red
        txtAW.SelectedText = vbTab & "(You can also click on a user to get the information if enabled in the settings)" & vbCrLf
        txtAW.SelectionStart = Len(txtAW.Text)
        txtAW.SelectionColor = Color.Red
        txtAW.SelectedText = vbTab & "Citnum [Name]   (Gets the citizen number of the user)" & vbCrLf
        txtAW.SelectionStart = Len(txtAW.Text)
        txtAW.SelectionColor = Color.Red
        txtAW.SelectedText = vbTab & "Citname [Number]   (Gets the citizen name from a citizen number)" & vbCrLf
        txtAW.SelectionStart = Len(txtAW.Text)
        txtAW.SelectionColor = Color.Red
        txtAW.SelectedText = vbTab & "Translate [Some text]   (Translates the provided text into the chosen language in the Settings)" & vbCrLf
    End Sub

    ''' <summary>
    ''' Detects the language of a chat line sent by citname and translates it into ISO_language. It
    ''' shows the result in txtAW as "(Language) name:  text" and can then forward it. Any failure,
    ''' including a service error, is swallowed and nothing is shown.
    ''' </summary>
    Private Sub AutoTranslate(text As String, citname As String)
        Dim translatedResponse As String = Nothing
        Dim languageName As String
        Try
            languageName = Nothing
            ' The client is built from the endpoint configuration named
            ' BasicHttpBinding_LanguageService. The Using block disposes it on every way out,
            ' including the GoTo to label 1.
            Using LSC As New JABB_Lite.TranslatorService.LanguageServiceClient("BasicHttpBinding_LanguageService")
            ' Detection runs for every message, including the two words excluded just below.
            Dim detectString As String = LSC.Detect("YOUR_TRANSLATOR_APP_ID", text)
            ' "hi" and "no", in any letter case, are never translated or shown.
            If text.ToLower <> "hi" And text.ToLower <> "no" Then
                If detectString = ISO_language Then
                    ' Text already in the target language is skipped. The jump leaves the Using
                    ' block, which still disposes the client.
                    GoTo 1
                End If
                Dim detectArray As String() = New String() {detectString}
                ' Asks for the display name of the detected language code, written in the target
                ' language.
                Dim languageNameArray As String() = LSC.GetLanguageNames("YOUR_TRANSLATOR_APP_ID", ISO_language, detectArray)
                ' Keeps the last name returned. Only one code is passed in, so one name is
                ' expected. If none comes back, languageName stays Nothing and the prefix becomes
                ' "() ".
                For Each languageN As String In languageNameArray
                    languageName = languageN
                Next

                translatedResponse = LSC.Translate("YOUR_TRANSLATOR_APP_ID", text, detectString, ISO_language, "text/plain", "general")
                ' Skips results that add nothing: if the lowercased original contains the
                ' lowercased translation, nothing is printed or sent. For example, "Hello"
                ' translated as "hello" is skipped.
                If text.ToLower.Contains(translatedResponse.ToLower) Then GoTo 1
                ' Example: languageName "French", citname "Ann" and translation "Good day" give
                ' "(French) Ann:  Good day", with two spaces after the colon.
                Dim translated As String = "(" & languageName & ") " & citname & ":  " & translatedResponse
                txtAW.SelectionStart = Len(txtAW.Text)
                txtAW.SelectionHangingIndent = 120
                txtAW.SelectionColor = Color.Red
                txtAW.SelectedText = translated & vbCrLf
                ' Owner-only sending applies only while SendAll is off. With both flags on, the
                ' SendAll branch below is the only one that sends.
                If bolAutoTranslateSendOwner = True And bolAutoTranslateSendAll = False Then
                    ' Skipped when bot_owner_Session holds its default value, such as 0.
                    If bot_owner_Session = Nothing = False Then
                        ' In global mode the text goes out as a plain, non-bold, non-italic
                        ' console message in col_ConsoleTranslation. Otherwise it is sent as a
                        ' whisper.
                        If bol_InGlobal Then
                            greeterAW.Attributes.ConsoleBold = False
                            greeterAW.Attributes.ConsoleItalics = False
                            greeterAW.Attributes.ConsoleColor = col_ConsoleTranslation
                            greeterAW.Attributes.ConsoleMessage = translated
                            greeterAW.ConsoleMessage(bot_owner_Session)
                        Else
                            greeterAW.Whisper(bot_owner_Session, translated)
                        End If
                    End If
                End If
                If bolAutoTranslateSendAll = True Then
                    If bol_InGlobal Then
                        greeterAW.Attributes.ConsoleBold = False
                        greeterAW.Attributes.ConsoleItalics = False
                        greeterAW.Attributes.ConsoleColor = col_ConsoleTranslation
                        greeterAW.Attributes.ConsoleMessage = translated
                        ' Session 0 is passed here instead of a single user's session.
                        greeterAW.ConsoleMessage(0)
                    Else
                        ' Each users_aw entry holds the session at index 1. Every user except the
                        ' bot owner gets a separate whisper, so in this non-global mode the owner
                        ' does not receive the text.
                        For Each usery As String() In users_aw
                            If usery(1) <> bot_owner_Session Then
                                greeterAW.Whisper(usery(1), translated)
                            End If
                        Next
                    End If
                End If
            End If
            End Using
1:
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds arr_JumpPoints from JumpPoints-&lt;world&gt;.ini in the application folder, as
    ''' entries of {section, key, value}.
    ''' </summary>
    Private Sub ArrJumpPoints(world As String)
        Try
            ' The list is cleared first, so a missing file leaves it empty and a read error leaves
            ' it empty or partly filled, never holding the previous world's points.
            arr_JumpPoints.Clear()
            If File.Exists(Application.StartupPath & "\JumpPoints-" & world & ".ini") Then
                ' The file is read with the system's default ANSI code page, not UTF-8.
                Dim readlog As String() = System.IO.File.ReadAllLines(Application.StartupPath & "\JumpPoints-" & world & ".ini", System.Text.Encoding.Default)
                Dim lcurr As String = Nothing
                For Each sz In readlog
                    ' A line such as "[Plaza]" sets the current section to "Plaza". Every bracket
                    ' on the line is removed and nothing is trimmed. Keys that appear before the
                    ' first header get Nothing as their section.
                    If sz.StartsWith("[") Then
                        lcurr = sz
                        lcurr = lcurr.Replace("[", Nothing)
                        lcurr = lcurr.Replace("]", Nothing)
                    ElseIf sz.Contains("=") Then
                        ' A line without "=", including a blank line, is skipped. Any text
                        ' after a second "=" is dropped.
                        Dim splits As String() = Split(sz, "=")
                        ' Example: "A=B" under [Plaza] adds {"Plaza", "A", "B"}. Spaces around "="
                        ' stay part of the key and the value.
                        arr_JumpPoints.Add(New String() {lcurr, splits(0), splits(1)})
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
