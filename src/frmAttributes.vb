' Declares the controls of an attributes form and the private fields that hold one value per world
' or universe attribute. The attribute fields are grouped by type into Boolean, Integer, String,
' Single and Color lists. Every control field is Friend WithEvents, so other code in the same
' assembly can reach it, and any handler bound with a Handles clause follows whichever control the
' field currently holds. Attribute fields start at their type defaults (False, 0, Nothing, 0.0 and
' Color.Empty) until something assigns them, and the public bol_LoadedAttributes flag starts
' False. Because the class is Partial, these declarations merge with any other Partial
' frmAttributes declarations in the project into one form type.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAttributes
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Like every control field here, assigning a different TextBox to this WithEvents field moves
    ''' any Handles-bound event handlers from the old control to the new one, and setting it to
    ''' Nothing detaches them.
    ''' </summary>
    Friend WithEvents txtGroundObject As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblGroundObjectRepeat is a Label rather than a CheckBox, while bol_WorldRepeatingGround
    ''' below is a Boolean, so moving the value between them means converting to and from text.
    ''' </summary>
    Friend WithEvents lblGroundObjectRepeat As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Groupbox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    ''' <summary>
    ''' These two are TextBox controls, so their Text is always a String; by name they pair with
    ''' str_WorldLight_Mask and str_WorldLight_Texture below, which are Strings too and need no
    ''' conversion.
    ''' </summary>
    Friend WithEvents txtLightSourceMask As System.Windows.Forms.TextBox
    Friend WithEvents txtLightSourceTexture As System.Windows.Forms.TextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents lblLightAlternate As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents lblLightTextureGlow As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents lblLightInfront As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Lael As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    ''' <summary>
    ''' The fog state is declared as two Labels, while bol_EnableFog and bol_FogTinted below are
    ''' Booleans, so each side must be converted when the value moves between them.
    ''' </summary>
    Friend WithEvents lblFogTintingEnabled As System.Windows.Forms.Label
    Friend WithEvents lblFogEnabled As System.Windows.Forms.Label
    Friend WithEvents lblAltSourceB As System.Windows.Forms.Label
    Friend WithEvents lblAltSourceG As System.Windows.Forms.Label
    Friend WithEvents lblAltSourceR As System.Windows.Forms.Label
    ''' <summary>
    ''' Each of the directional, ambient and alternate-source light colors is declared as three
    ''' separate Labels with R, G and B suffixes, not as one color control, so each channel has its
    ''' own Text.
    ''' </summary>
    Friend WithEvents lblDirLightB As System.Windows.Forms.Label
    Friend WithEvents lblDirLightG As System.Windows.Forms.Label
    Friend WithEvents lblDirLightR As System.Windows.Forms.Label
    Friend WithEvents lblAmbientLightB As System.Windows.Forms.Label
    Friend WithEvents lblAmbientLightG As System.Windows.Forms.Label
    Friend WithEvents lblAmbientLightR As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    ''' <summary>
    ''' Sky colors follow the same per-channel pattern as the light colors, with one Label for each
    ''' of R, G and B per direction.
    ''' </summary>
    Friend WithEvents lblSkyBottomB As System.Windows.Forms.Label
    Friend WithEvents lblSkyBottomG As System.Windows.Forms.Label
    Friend WithEvents lblSkyBottomR As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents lblSkyWestB As System.Windows.Forms.Label
    Friend WithEvents lblSkyWestG As System.Windows.Forms.Label
    Friend WithEvents lblSkyWestR As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents lblSkySouthB As System.Windows.Forms.Label
    ''' <summary>
    ''' txtVOIPPort holds text, while int_WorldVoip_Port below is an Integer, so moving a value
    ''' between them needs a conversion that fails on non-numeric text such as an empty box.
    ''' </summary>
    Friend WithEvents txtVOIPPort As System.Windows.Forms.TextBox
    Friend WithEvents txtVOIPHost As System.Windows.Forms.TextBox
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblVOIPconference and lblVOIPmoderated are Labels, not CheckBoxes, while
    ''' bol_WorldVoip_Conference and bol_WorldVoip_Moderate below are Booleans.
    ''' </summary>
    Friend WithEvents lblVOIPconference As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lblVOIPmoderated As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    ''' <summary>
    ''' Chat channels are declared from 5 down to 1, each as a GroupBox with the same set of
    ''' members: a txtChanName TextBox, R, G and B Labels, an lblChanColor Label, a txtChanColor
    ''' Label and four caption Labels. The number suffix ties each set to str_txtChanNameN and
    ''' col_ChatChannelN below.
    ''' </summary>
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents txtChanName5 As System.Windows.Forms.TextBox
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorB5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its txt prefix, txtChanColor5 is a Label, so the user cannot type into it the way
    ''' they can into txtChanName5; the same holds for txtChanColor1 to txtChanColor4.
    ''' </summary>
    Friend WithEvents txtChanColor5 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorG5 As System.Windows.Forms.Label
    Friend WithEvents lblChanColor5 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorR5 As System.Windows.Forms.Label
    Friend WithEvents Label230 As System.Windows.Forms.Label
    Friend WithEvents Label231 As System.Windows.Forms.Label
    Friend WithEvents Label232 As System.Windows.Forms.Label
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents txtChanName4 As System.Windows.Forms.TextBox
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorB4 As System.Windows.Forms.Label
    Friend WithEvents txtChanColor4 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorG4 As System.Windows.Forms.Label
    Friend WithEvents lblChanColor4 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorR4 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents txtChanName3 As System.Windows.Forms.TextBox
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorB3 As System.Windows.Forms.Label
    Friend WithEvents txtChanColor3 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorG3 As System.Windows.Forms.Label
    Friend WithEvents lblChanColor3 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorR3 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents txtChanName2 As System.Windows.Forms.TextBox
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorB2 As System.Windows.Forms.Label
    Friend WithEvents txtChanColor2 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorG2 As System.Windows.Forms.Label
    Friend WithEvents lblChanColor2 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorR2 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents txtChanName1 As System.Windows.Forms.TextBox
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorB1 As System.Windows.Forms.Label
    Friend WithEvents txtChanColor1 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorG1 As System.Windows.Forms.Label
    Friend WithEvents lblChanColor1 As System.Windows.Forms.Label
    Friend WithEvents lblChanColorR1 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblUniName and lblUniMinBrowser are TextBox controls despite their lbl prefix, so the user
    ''' can edit them; by name the second pairs with the Integer int_UNI_BrowserMinimum, which needs
    ''' a numeric conversion.
    ''' </summary>
    Friend WithEvents lblUniName As System.Windows.Forms.TextBox
    Friend WithEvents lblUniMinBrowser As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These are the only Button fields declared here; being WithEvents, their Click handlers can
    ''' be bound with Handles clauses.
    ''' </summary>
    Friend WithEvents btnUploadSavedSetting As System.Windows.Forms.Button
    Friend WithEvents btnUploadHelp As System.Windows.Forms.Button

    ''' <summary>
    ''' Dim at class level in a class declares a Private field, so ct is visible only inside
    ''' frmAttributes and starts as False for each form instance.
    ''' </summary>
    Dim ct As Boolean
    ''' <summary>
    ''' Being Public, bol_LoadedAttributes can be read or reset by any code holding the form, inside
    ''' or outside the assembly; each new form instance starts with it False.
    ''' </summary>
    Public bol_LoadedAttributes As Boolean

    'World attributes
    Private bol_axis, bol_avCollision, bol_avWhisper, bol_flying, bol_ObjectSelect, bol_PassThrough, bol_Teleport, bol_TouristBuild As Boolean
    ''' <summary>
    ''' Each Private statement declares several fields of one type, so any name added to these lists
    ''' is a Boolean that defaults to False until assigned.
    ''' </summary>
    Private bol_TouristWhisper, bol_ShowNames, bol_UrlClicks, bol_DisableAvatarList, bol_DisableChat As Boolean
    Private bol_DisableCreateURL, bol_DisableMultipleMedia, bol_DisableShadows, bol_EnableBumpEvent, bol_EnableCameraCollision As Boolean
    Private bol_EnablePAV, bol_EnableReferer, bol_EnableSyncEvents As Boolean
    Private bol_EnableTerrain, bol_EnableWireframe, bol_EnableFog, bol_FogTinted As Boolean
    Private bol_WorldLight_DrawBright, bol_WorldLight_DrawFront, bol_WorldLight_SourceUseColor, bol_WorldRepeatingGround, bol_WorldSlopeSlide As Boolean
    Private bol_WorldWater_Enabled, bol_WorldWater_UnderTerrain As Boolean
    Private bol_WorldVoip_Conference, bol_WorldVoip_Moderate As Boolean
    'Universe attributes
    Private bol_UNI_AllowBotsCAV, bol_UNI_AllowTourists, bol_UNI_AllowTouristsCAV, bol_UNI_CitChangesAllowed, bol_UNI_RegistrationRequired, bol_UNI_UserListEnabled As Boolean

    'World attributes
    Private int_AvatarRefresh, int_BuildNumber, int_CavObjectRefresh, int_CellLimit, int_CloudsLayer1_Opacity, int_CloudsLayer2_Opacity, int_CloudsLayer3_Opacity As Integer
    ''' <summary>
    ''' Integer fields start at 0, so a zero read from one of them cannot by itself tell an unset
    ''' attribute from a real zero value.
    ''' </summary>
    Private int_CreationTime, int_EnableCAV, int_WorldExpiration, int_FogBlue, int_FogGreen, int_FogRed, int_FogMax, int_FogMin, int_WorldLight_Blue As Integer
    Private int_WorldLight_DrawSize, int_WorldLight_Green, int_WorldLight_Red, int_WorldMaxLightRadius, int_WorldMaxUsers, int_WorldMinimumVisibility As Integer
    Private int_WorldMoverEmptyResetTimeout, int_WorldMoverUsedResetTimeout, int_WorldObjectCount, int_WorldObjectRefresh, int_WorldRating, int_WorldRestrictedRadius As Integer
    Private int_WorldSize, int_WorldSkyBottom_Blue, int_WorldSkyBottom_Green, int_WorldSkyBottom_Red, int_WorldSkyEast_Blue, int_WorldSkyEast_Green As Integer
    Private int_WorldSkyEast_Red, int_WorldSkyNorth_Blue, int_WorldSkyNorth_Green, int_WorldSkyNorth_Red, int_WorldSkySouth_Blue, int_WorldSkySouth_Green As Integer
    Private int_WorldSkySouth_Red, int_WorldSkyTop_Blue, int_WorldSkyTop_Green, int_WorldSkyTop_Red, int_WorldSkyWest_Blue, int_WorldSkyWest_Green As Integer
    Private int_WorldSkyWest_Red, int_WorldTerrain_Timestamp, int_WorldWaitLimit, int_WorldWater_Opacity, int_WorldWater_Visibility As Integer
    'Universe attributes
    Private int_UNI_BrowserBeta, int_UNI_BrowserMinimum, int_UNI_BrowserRelease, int_UNI_BuildNumber, int_UNI_ObjectRefresh, int_UNI_RegisterMethod As Integer
    ''' <summary>
    ''' Integer ranges up to 2147483647, so a port number up to 65535 in int_WorldVoip_Port fits
    ''' without overflow; like its neighbours it starts at 0.
    ''' </summary>
    Private int_UNI_WorldBeta, int_UNI_WorldMinimum, int_UNI_WorldRelease, int_WorldVoip_Port As Integer

    'World attributes
    Private str_Backdrop, str_BotmenuURL, str_CavObjectPassword, str_CavObjectPath, str_CloudsLayer1_Mask, str_CloudsLayer1_Texture As String
    ''' <summary>
    ''' String fields default to Nothing rather than an empty string; in VB, Nothing compares equal
    ''' to "" with =, but calling a member such as Length on it throws NullReferenceException.
    ''' </summary>
    Private str_CloudsLayer2_Mask, str_CloudsLayer2_Texture, str_CloudsLayer3_Mask, str_CloudsLayer3_Texture, str_Entrypoint, str_WorldGround As String
    Private str_WorldHomepage, str_WorldKeywords, str_WorldLight_Mask, str_WorldLight_Texture, str_WorldName, str_WorldObjectPath, str_WorldSkybox As String
    Private str_WorldSoundAmbient, str_WorldSoundFootstep, str_WorldSoundWater_Enter, str_WorldSoundWater_Exit, str_WorldTitle, str_WorldWater_BottomMask As String
    Private str_WorldWater_BottomTexture, str_WorldWater_Mask, str_WorldWater_Texture, str_World_WelcomeMessage, str_WorldVoip_Host As String
    'Universe attributes
    Private str_txtChanName1, str_txtChanName2, str_txtChanName3, str_txtChanName4, str_txtChanName5, str_UNI_AnnualCharge, str_UNI_CavPath As String
    ''' <summary>
    ''' str_UNI_AnnualCharge and str_UNI_MonthlyCharge are Strings, so any arithmetic on them needs
    ''' a numeric conversion first, and that conversion fails on non-numeric text.
    ''' </summary>
    Private str_UNI_CavPath2, str_UNI_MonthlyCharge, str_UNI_Name, str_UNI_NotepadURL, str_UNI_SearchURL, str_UNI_WelcomeMessage, str_UNI_WorldStart As String

    'World attributes
    Private sng_Buoyancy, sng_CameraZoom, sng_CloudsLayer1_SpeedX, sng_CloudsLayer1_SpeedZ, sng_CloudsLayer1_Tile As Single
    Private sng_CloudsLayer2_SpeedX, sng_CloudsLayer2_SpeedZ, sng_CloudsLayer2_Tile, sng_CloudsLayer3_SpeedX, sng_CloudsLayer3_SpeedZ, sng_CloudsLayer3_Tile As Single
    Private sng_WorldFriction, sng_WorldGravity, sng_WorldLight_X, sng_WorldLight_Y, sng_WorldLight_Z, sng_WorldSlopeSlideMax, sng_WorldSlopeSlideMin As Single
    Private sng_WorldTerrain_Ambient, sng_WorldTerrain_Diffuse, sng_WorldTerrain_Offset, sng_WorldWater_Friction, sng_WorldWater_Level As Single
    Private sng_WorldWater_Speed, sng_WorldWater_SurfaceMove, sng_WorldWater_WaveMove As Single

    ''' <summary>
    ''' Color is a structure, so these fields never hold Nothing; they start as Color.Empty, whose
    ''' IsEmpty is True and which is not equal to Color.Black under =, even though both have zero
    ''' components.
    ''' </summary>
    Private col_AmbiLight, col_Fog, col_WorldLight, col_WorldSkyBottom, col_WorldSkyEast, col_WorldSkyNorth, col_WorldSkySouth, col_WorldSkyTop, col_WorldSkyWest, col_WorldWater As Color
    ''' <summary>
    ''' col_ChatChannel1 to col_ChatChannel5 match the five chat-channel GroupBoxes and
    ''' str_txtChanName fields by number, and col_WorldLight_SourceColor sits by name beside the
    ''' Boolean bol_WorldLight_SourceUseColor.
    ''' </summary>
    Private col_ChatChannel1, col_ChatChannel2, col_ChatChannel3, col_ChatChannel4, col_ChatChannel5, col_WorldLight_SourceColor As Color

End Class
