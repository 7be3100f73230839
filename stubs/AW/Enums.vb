' Stands in for the small enums of the AW SDK wrapper (HudOrigin, HudType, HudElementFlag,
' ChatChannels), written from the callers in src/.
Namespace AW

    ''' <summary>
    ''' The nine anchor points of a HUD element, numbered 0-8 in the order of frmHUD.TextChanges.vb CheckOrigin;
    ''' every spelling the callers use shares its number.
    ''' </summary>
    Public Enum HudOrigin
        TopLeft = 0
        UpperLeft = 0
        LeftUpperCorner = 0
        Top = 1
        TopCenter = 1
        TopCentre = 1
        UpperCenter = 1
        TopRight = 2
        UpperRight = 2
        RightUpperCorner = 2
        Left = 3
        LeftCenter = 3
        CenterLeft = 3
        CentreLeft = 3
        MiddleLeft = 3
        Center = 4
        Centre = 4
        MiddleCenter = 4
        Right = 5
        RightCenter = 5
        CenterRight = 5
        CentreRight = 5
        MiddleRight = 5
        BottomLeft = 6
        LowerLeft = 6
        LeftLowerCorner = 6
        Bottom = 7
        BottomCenter = 7
        BottomCentre = 7
        LowerCenter = 7
        BottomRight = 8
        LowerRight = 8
        RightLowerCorner = 8
    End Enum

    Public Enum HudType
        Text = 0
        Pic = 1
        Image = 1
        AW_HUD_PICTURE = 1
    End Enum

    ''' <summary>The flag bits the callers add up (1, 2, 16, 256).</summary>
    <Flags()>
    Public Enum HudElementFlag
        Clicks = 1
        Stretch = 2
        Transition = 16
        Highlight = 256
    End Enum

    ''' <summary>
    ''' Chat channels. Local is plain chat; the others are bits, so Listen takes their sum
    ''' (frmGlobalChat.ConnectChannels adds them up). The five world channels have two spellings.
    ''' </summary>
    <Flags()>
    Public Enum ChatChannels
        Local = 0
        [Global] = 1
        Universe = 2
        Broadcast1 = 4
        Channel1 = 4
        Broadcast2 = 8
        Channel2 = 8
        Broadcast3 = 16
        Channel3 = 16
        Broadcast4 = 32
        Channel4 = 32
        Broadcast5 = 64
        Channel5 = 64
    End Enum

End Namespace
