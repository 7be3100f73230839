' Holds the state of the bot's main window in one designer-generated partial Form class:
' connection targets, login identity, per-feature switches, colours, clock values and the layout
' of ten text and ten picture HUD slots. The fields carry no logic. Almost every setting is a
' Public field, so any code holding the Form1 instance reads and writes it directly. Until
' something assigns them, values keep their language defaults: False, 0, 0.0, Nothing,
' DateTime.MinValue or Color.Empty. A user32 ShowWindow import with the SW_SHOWNA flag lets code
' in the class show a window without taking focus. Friend WithEvents fields hold the controls and
' timers, so Handles clauses on them bind when those fields are assigned.
Imports System.Timers
Imports System.Threading
Imports System.Security.Cryptography
Imports System.Speech.Synthesis
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Net.Sockets
Imports JABB_Lite.TextTranslator
Imports Newtonsoft
Imports Newtonsoft.Json
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing
Imports System.Threading.Thread
Imports AutoUpdate

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'For not forcing in foreground
    Private Declare Function ShowWindow Lib "user32" (ByVal handle As IntPtr, ByVal nCmdShow As Integer) As Integer
    ''' <summary>
    ''' Passed as nCmdShow to the ShowWindow import above. ShowWindow's return value reports whether
    ''' the window was visible before the call (nonzero) or hidden (zero), not whether the call
    ''' succeeded.
    ''' </summary>
    Private Const SW_SHOWNA As Integer = 8 'Shows a window in its most recent state. While the window is displayed, the active window remains active.

    ''' <summary>
    ''' Starts False like every unassigned Boolean in this class, so it reads as not-first-run until
    ''' some code sets it.
    ''' </summary>
    Public FirstRun As Boolean 'first time running?
    ''' <summary>
    ''' Holds no usable target until assigned: the host starts as Nothing and UNIPort as 0.
    ''' </summary>
    Public UNIHost As String
    Public UNIPort As Integer

    'Form2
    Public tmpUNI As String
    Public tmpPreset As String

    Public UniDB As String
    Public UniUsers As String

    'Form3
    Public str_world As String
    ''' <summary>
    ''' int_x, int_z, int_y and int_yaw are Strings despite the prefix. Any arithmetic on a
    ''' coordinate needs an explicit conversion, and a non-numeric value throws at that conversion.
    ''' </summary>
    Public int_x As String
    Public int_z As String
    Public int_y As String
    Public int_yaw As String
    ''' <summary>
    ''' Unlike the coordinate fields, int_avatar and int_whisper are real Integers and start at 0.
    ''' </summary>
    Public int_avatar As Integer
    Public int_whisper As Integer 'which user to whisper
    Public str_whisperName As String 'previous whisper
    Public str_RequestCompleteName As String  'name
    Public str_CompleteName As String 'complete name (spaces)

    'geotracking/iso language variables
    Public ISO_language As String
    Public str_LastUser As String
    'geotracking
    Public HaveWeMetName As String 'save the last name for text processing

    ''' <summary>
    ''' The current position fields are Private, so only code inside Form1 can change them. They are
    ''' also Strings, so the same conversion rule as the Public coordinates applies.
    ''' </summary>
    Private curr_z As String 'current z pos
    Private curr_x As String 'current x pos
    Private curr_y As String 'current y pos
    Private curr_yaw As String 'current yaw pos

    ''' <summary>
    ''' Starts at 0 until an owner session number is stored.
    ''' </summary>
    Public bot_owner_Session As Integer

    Public user As Integer
    Public password As String
    Public bot_name As String
    Public bot_owner As String

    Public bolWhisperOwner As Boolean 'send the owner the translation

    'Database record settings (from form4)
    Public bolNameDB As Boolean 'record to DB
    Public bolNameDBShare As Boolean 'sharing of DB true
    Public bolNameDBDownload As Boolean 'automatic downloading
    Public bolNameDBUpdate As Boolean 'automatic uploading

    ''' <summary>
    ''' Both last-message fields start as Nothing, so a comparison against the previous message has
    ''' to allow for there being none yet.
    ''' </summary>
    Public LastMessageAW As String 'Last message or action from AW
    Public LastMessageUni As String  '...from Uni

    ''' <summary>
    ''' Private and False at start, so only Form1 itself can tell a first click from later ones.
    ''' </summary>
    Private AlreadyClicked As Boolean 'Clicked on news buttons yet?

    'Telepoints from Form1

    'users teleporting

    Public offset As Integer 'retrieve changes to HUD
    ''' <summary>
    ''' offset, old_changes and old_info all start at 0 until the HUD change tracking assigns them.
    ''' </summary>
    Public old_changes As Integer
    Public old_info As Integer


    'font variables
    Public AvEnterColor As Color
    Public AvExitColor As Color
    Public ConsoleMessColor As Color
    Public col_ConsoleTranslation As Color
    Public HUDColor As Color
    Public HUDBackColor As Color

    'miscellaneous variables -- p
    Public HUDBackEnabled As Boolean
    Public HUDBoldFont As Boolean
    Public bolCallbackLogin As Boolean
    Public GeoIP As Boolean
    ''' <summary>
    ''' Both are plain Integers that read as 0 until loaded.
    ''' </summary>
    Public HUDSize As Integer
    Public HUDTime As Integer

    'sounds
    Public bolEnterSound As Boolean
    Public bolExitSound As Boolean
    Public bolSpeakSound As Boolean
    Public bolWhisperSound As Boolean
    Public bolAlertsSound As Boolean
    Public bolAlertsBalloon As Boolean
    Public bolSpeakSoundGlobal As Boolean

    'translate
    Public bolAutoTranslate As Boolean
    Public bolAutoTranslateSendOwner As Boolean
    Public bolAutoTranslateSendAll As Boolean

    'login settings
    Public bolShowIP As Boolean
    ''' <summary>
    ''' One As clause in VB covers every name in the list, so bolWhisperPK, bolIPWhisperPK and
    ''' bolAvatarClickPK are all Boolean.
    ''' </summary>
    Public bolWhisperPK, bolIPWhisperPK, bolAvatarClickPK As Boolean

    'alerts (fellow citizens)
    Public bolAlerts As Boolean

    'logs at logon
    Public bolLogAW As Boolean
    Public bolLogAWVRT As Boolean
    Public bolLogUserInfo As Boolean

    'font
    Public bolEnterBold As Boolean
    Public bolExitBold As Boolean
    ''' <summary>
    ''' These counts are plain Integers, all 0 until assigned.
    ''' </summary>
    Public int_citsAW As Integer 'how many citizens can see the bot during AW login
    Public int_botsAW As Integer 'how many bots can see the bot during AW login
    Public int_LastUser As Integer 'how many consecutive interactions before dismissing "last user"

    'check on the clock
    Private Timeout As DateTime

    'check time as well
    Public UsersCheck As DateTime 'Time to check users that left or arrived

    ''' <summary>
    ''' Stored as a DateTime moment, not a TimeSpan, so any interval has to be applied by adding to
    ''' this moment or comparing Now against it.
    ''' </summary>
    Public GeoIPTime As DateTime  'How much time between repeated geoiP's?

    Public bol_UniDisconnect As Boolean
    Public bol_enteredAW As Boolean
    Public bol_AddToDB As Boolean

    ''' <summary>
    ''' Private, and it defaults to DateTime.MinValue like the other clock fields.
    ''' </summary>
    Private InfoCheck As DateTime 'when to copy users to users.txt


    'connect to AW
    Private error_login As Boolean

    'global delay
    Public enter_global As Boolean
    ''' <summary>
    ''' The Global state is spread over separate Booleans. Being logged in (bol_InGlobal), being set
    ''' to interact (bol_Global) and aborting (global_abort) can therefore disagree, so each check
    ''' must read the specific flag it means.
    ''' </summary>
    Public bol_InGlobal As Boolean   'if logged into Global AW
    Public global_abort As Boolean
    Public bol_GlobalRights As Boolean 'if the user does have Global rights (v.4.3.6 disabled)
    Public bol_Global As Boolean 'if the bot interacts with global AW
    Public bol_GlobalInvisible As Boolean 'if the bot is going invisible in Global mode
    Public bol_loginAW As Boolean 'if we are in the login process in AW

    ''' <summary>
    ''' bol_DelayHUD and bol_HaltHUD are two independent Booleans rather than one state value, so
    ''' both can be True at once unless the code that sets one clears the other.
    ''' </summary>
    Public bol_DelayHUD As Boolean 'if the bot is waiting to see if the timer kicks in (repeating)
    Public bol_HaltHUD As Boolean 'if the bot is about to repeat the saved line (halt everything)

    'User rights
    Public bol_CTRights As Boolean  'server warp rights
    Public bol_EjectRights As Boolean   'server eject rights 

    'channels
    Public ChanName1 As String
    Public ChanName2 As String
    Public ChanName3 As String
    Public ChanName4 As String
    Public ChanName5 As String
    Public ChanColor1 As Color
    Public ChanColor2 As Color
    Public ChanColor3 As Color
    Public ChanColor4 As Color
    Public ChanColor5 As Color
    Public ChanConnUni As Boolean
    Public ChanConnGlob As Boolean
    Public ChanConn1 As Boolean
    Public ChanConn2 As Boolean
    Public ChanConn3 As Boolean
    Public ChanConn4 As Boolean
    Public ChanConn5 As Boolean

    'HUD settings
    Public ShowHUD As Boolean
    Public WhisperHUD As Boolean
    Public hud_world As String 'name of the world to show in the HUD

    'greetings
    Public MessGreet As Boolean
    Public MessGreetWhisper As Boolean
    Public MessGreetRegular As Boolean
    Public MessGreetBotName As Boolean
    Public MessSendMess As Boolean
    Public MessSendMessRegular As Boolean
    Public MessSendMessBotName As Boolean
    Public MessGreetColor As Color
    Public MessSendMessColor As Color
    Public MessGreetMessage As String
    Public MessGreetMessage2 As String
    Public MessSendMessMessage As String
    ''' <summary>
    ''' MessSendMessMin and txt_NameDBDays are Strings rather than numbers, so a conversion is
    ''' needed wherever they feed arithmetic.
    ''' </summary>
    Public MessSendMessMin As String
    Public txt_NameDBDays As String
    ''' <summary>
    ''' Defaults to DateTime.MinValue, so it counts as already passed until a send time is stored.
    ''' </summary>
    Public TimeSendMess As DateTime

    'speech settings
    Public strSpeechVoice As String
    Public bol_SpeechEnter As Boolean
    Public bol_SpeechExit As Boolean
    Public bol_SpeechSpeak As Boolean
    Public bol_SpeechSpeakGlobal As Boolean
    Public bol_SpeechWhisper As Boolean

    'text HUD
    Public enable_HUD As Boolean
    ''' <summary>
    ''' HUD_ID and int_HUDShow start at 0 until a HUD is created or shown.
    ''' </summary>
    Public HUD_ID As Integer 'Text ID
    Public int_HUDShow As Integer
    ''' <summary>
    ''' These three Private DateTimes all start at DateTime.MinValue and can only be moved by code
    ''' inside Form1.
    ''' </summary>
    Private HUD_Save As DateTime
    Private HUD_remove As DateTime
    Private HUD_remove_check As DateTime

    'GLOBAL SETTINGS FOR HUDS
    Public HUDSizeWidth As Integer
    Public HUDSizeHeight As Integer
    Public HUDTextSize As Integer
    Public HUDEnable As Boolean
    'Text HUDs
    Public TextHUD1 As String
    Public TextHUDcoords1 As String
    Public TextHUD2 As String
    Public TextHUDcoords2 As String
    Public TextHUD3 As String
    Public TextHUDcoords3 As String
    Public TextHUD4 As String
    Public TextHUDcoords4 As String
    Public TextHUD5 As String
    Public TextHUDcoords5 As String
    Public TextHUD6 As String
    Public TextHUDcoords6 As String
    Public TextHUD7 As String
    Public TextHUDcoords7 As String
    Public TextHUD8 As String
    Public TextHUDcoords8 As String
    Public TextHUD9 As String
    Public TextHUDcoords9 As String
    Public TextHUD10 As String
    Public TextHUDcoords10 As String
    Public FlashHUD1 As Boolean
    Public FlashHUD2 As Boolean
    Public FlashHUD3 As Boolean
    Public FlashHUD4 As Boolean
    Public FlashHUD5 As Boolean
    Public FlashHUD6 As Boolean
    Public FlashHUD7 As Boolean
    Public FlashHUD8 As Boolean
    Public FlashHUD9 As Boolean
    Public FlashHUD10 As Boolean
    Public HUDWarp1 As Boolean
    Public HUDWarp2 As Boolean
    Public HUDWarp3 As Boolean
    Public HUDWarp4 As Boolean
    Public HUDWarp5 As Boolean
    Public HUDWarp6 As Boolean
    Public HUDWarp7 As Boolean
    Public HUDWarp8 As Boolean
    Public HUDWarp9 As Boolean
    Public HUDWarp10 As Boolean
    Public HUDColor1 As Color
    Public HUDColor2 As Color
    Public HUDColor3 As Color
    Public HUDColor4 As Color
    Public HUDColor5 As Color
    Public HUDColor6 As Color
    Public HUDColor7 As Color
    Public HUDColor8 As Color
    Public HUDColor9 As Color
    Public HUDColor10 As Color
    ''' <summary>
    ''' A single colour that is not tied to any numbered slot.
    ''' </summary>
    Public HUDColorHide As Color
    ''' <summary>
    ''' A Double that reads as 0.0 until set.
    ''' </summary>
    Public HUDTextTransparency As Double
    ''' <summary>
    ''' The ten picture-HUD slots use the same parallel layout. Slot N spans HUDPicN, HUDPicCoordsN,
    ''' HUDPicWarpN, FlashPicN, HUDPicTransparencyN, int_PicHUDHeightN, int_PicHUDWidthN,
    ''' int_PicHUDOffsetUDN, int_PicHUDOffsetRLN, int_PicColorN, int_ZorderN and originN. The Open
    ''' and Show fields are single extras outside the numbering.
    ''' </summary>
    Public HUDPic1 As String
    Public HUDPic2 As String
    Public HUDPic3 As String
    Public HUDPic4 As String
    Public HUDPic5 As String
    Public HUDPic6 As String
    Public HUDPic7 As String
    Public HUDPic8 As String
    Public HUDPic9 As String
    Public HUDPic10 As String
    Public HUDPicOpen As String
    Public HUDPicCoords1 As String
    Public HUDPicCoords2 As String
    Public HUDPicCoords3 As String
    Public HUDPicCoords4 As String
    Public HUDPicCoords5 As String
    Public HUDPicCoords6 As String
    Public HUDPicCoords7 As String
    Public HUDPicCoords8 As String
    Public HUDPicCoords9 As String
    Public HUDPicCoords10 As String
    Public HUDPicWarp1 As Boolean
    Public HUDPicWarp2 As Boolean
    Public HUDPicWarp3 As Boolean
    Public HUDPicWarp4 As Boolean
    Public HUDPicWarp5 As Boolean
    Public HUDPicWarp6 As Boolean
    Public HUDPicWarp7 As Boolean
    Public HUDPicWarp8 As Boolean
    Public HUDPicWarp9 As Boolean
    Public HUDPicWarp10 As Boolean
    Public HUDTextOffset As Integer
    Public HUDTextSpace As Integer
    Public HUDPicWidth As Integer
    Public HUDPicHeight As Integer
    Public HUDPicOpenWidth As Integer
    Public HUDPicOpenHeight As Integer
    Public HUDPicHide As Integer
    Public FlashPic1 As Boolean
    Public FlashPic2 As Boolean
    Public FlashPic3 As Boolean
    Public FlashPic4 As Boolean
    Public FlashPic5 As Boolean
    Public FlashPic6 As Boolean
    Public FlashPic7 As Boolean
    Public FlashPic8 As Boolean
    Public FlashPic9 As Boolean
    Public FlashPic10 As Boolean
    Public FlashPicShow As Boolean
    Public HUDPicLocationHorizontal As Boolean
    Public HUDPictures As Boolean
    ''' <summary>
    ''' Each picture transparency is a Double that starts at 0.0 until loaded.
    ''' </summary>
    Public HUDPicTransparency1 As Double
    Public HUDPicTransparency2 As Double
    Public HUDPicTransparency3 As Double
    Public HUDPicTransparency4 As Double
    Public HUDPicTransparency5 As Double
    Public HUDPicTransparency6 As Double
    Public HUDPicTransparency7 As Double
    Public HUDPicTransparency8 As Double
    Public HUDPicTransparency9 As Double
    Public HUDPicTransparency10 As Double
    Public HUDPicTransparencyShow As Double
    Public int_PicHUDHeight1 As Integer
    Public int_PicHUDHeight2 As Integer
    Public int_PicHUDHeight3 As Integer
    Public int_PicHUDHeight4 As Integer
    Public int_PicHUDHeight5 As Integer
    Public int_PicHUDHeight6 As Integer
    Public int_PicHUDHeight7 As Integer
    Public int_PicHUDHeight8 As Integer
    Public int_PicHUDHeight9 As Integer
    Public int_PicHUDHeight10 As Integer
    Public int_PicHUDWidth1 As Integer
    Public int_PicHUDWidth2 As Integer
    Public int_PicHUDWidth3 As Integer
    Public int_PicHUDWidth4 As Integer
    Public int_PicHUDWidth5 As Integer
    Public int_PicHUDWidth6 As Integer
    Public int_PicHUDWidth7 As Integer
    Public int_PicHUDWidth8 As Integer
    Public int_PicHUDWidth9 As Integer
    Public int_PicHUDWidth10 As Integer
    ''' <summary>
    ''' The offsets are signed Integers, so a slot can be shifted in either direction. All start at
    ''' 0.
    ''' </summary>
    Public int_PicHUDOffsetUD1 As Integer
    Public int_PicHUDOffsetUD2 As Integer
    Public int_PicHUDOffsetUD3 As Integer
    Public int_PicHUDOffsetUD4 As Integer
    Public int_PicHUDOffsetUD5 As Integer
    Public int_PicHUDOffsetUD6 As Integer
    Public int_PicHUDOffsetUD7 As Integer
    Public int_PicHUDOffsetUD8 As Integer
    Public int_PicHUDOffsetUD9 As Integer
    Public int_PicHUDOffsetUD10 As Integer
    Public int_PicHUDOffsetRL1 As Integer
    Public int_PicHUDOffsetRL2 As Integer
    Public int_PicHUDOffsetRL3 As Integer
    Public int_PicHUDOffsetRL4 As Integer
    Public int_PicHUDOffsetRL5 As Integer
    Public int_PicHUDOffsetRL6 As Integer
    Public int_PicHUDOffsetRL7 As Integer
    Public int_PicHUDOffsetRL8 As Integer
    Public int_PicHUDOffsetRL9 As Integer
    Public int_PicHUDOffsetRL10 As Integer
    Public int_PicHUDOpenOffsetUD As Integer
    Public int_PicHUDOpenOffsetRL As Integer
    Public pic_enabled As Boolean
    Public text_enabled As Boolean
    Public pic_location As Boolean
    Public pic_origin As Boolean
    'Get rid of the HUD on TRY, test if one has to be closed and what
    Public HudWarn As Boolean
    ''' <summary>
    ''' Despite the int_ prefix, these are System.Drawing.Color values and default to Color.Empty.
    ''' </summary>
    Public int_PicColor1 As Color
    Public int_PicColor2 As Color
    Public int_PicColor3 As Color
    Public int_PicColor4 As Color
    Public int_PicColor5 As Color
    Public int_PicColor6 As Color
    Public int_PicColor7 As Color
    Public int_PicColor8 As Color
    Public int_PicColor9 As Color
    Public int_PicColor10 As Color
    Public int_PicColorShow As Color
    ''' <summary>
    ''' All ten start at 0, so every picture slot shares the same z order until assigned.
    ''' </summary>
    Public int_Zorder1 As Integer
    Public int_Zorder2 As Integer
    Public int_Zorder3 As Integer
    Public int_Zorder4 As Integer
    Public int_Zorder5 As Integer
    Public int_Zorder6 As Integer
    Public int_Zorder7 As Integer
    Public int_Zorder8 As Integer
    Public int_Zorder9 As Integer
    Public int_Zorder10 As Integer
    ''' <summary>
    ''' Each origin starts at the zero value of AW.HudOrigin until assigned.
    ''' </summary>
    Public origin1 As AW.HudOrigin
    Public origin2 As AW.HudOrigin
    Public origin3 As AW.HudOrigin
    Public origin4 As AW.HudOrigin
    Public origin5 As AW.HudOrigin
    Public origin6 As AW.HudOrigin
    Public origin7 As AW.HudOrigin
    Public origin8 As AW.HudOrigin
    Public origin9 As AW.HudOrigin
    Public origin10 As AW.HudOrigin
    Public originShow As AW.HudOrigin

    'JUMP POINTS
    Public Jump_World As String
    Public Jump_Enabled As Boolean
    Public Jump_MaxPoints As Integer
    Public Jump_Prefix As String
    Public Jump_Create As String
    Public Jump_Delete As String
    Public Jump_List As String
    Public Jump_Random As String
    Public Jump_Info As String
    ''' <summary>
    ''' Typed as AW.Color, not the System.Drawing.Color used by every other colour field here, so
    ''' moving a colour between the two needs an explicit mapping.
    ''' </summary>
    Public Jump_Color As AW.Color
    Public Jump_Bold As Boolean
    Public Jump_Italic As Boolean
    Public Jump_BotName As Boolean
    Public Jump_Regular As Boolean

    'migration
    Public int_PK As Integer
    Public int_PKcit As Integer
    Public str_PK As String
    Public str_PKcit As String

    'password crypting

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Any method with a Handles clause naming one of these WithEvents fields binds to whatever
    ''' instance is assigned. Reassigning the field detaches the old control and attaches the new
    ''' one.
    ''' </summary>
    Friend WithEvents chkGlobalBold As System.Windows.Forms.CheckBox
    Friend WithEvents btnGlobalColor As System.Windows.Forms.Button
    Friend WithEvents WhoIsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SearchForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MessagesHUDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UniverseWorldsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutotranslateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HUDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdminToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EjectManagementUniverseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorldUniverseAttributesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddWorldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeWorldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SendOwnerTheTranslatedChatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SendTheTranslatedChatToAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InvisibleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnterGlobalModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JumpPointsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnFont As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents EjectLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LastUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Fully qualified because System.Timers and System.Threading are also imported, and both
    ''' define a Timer type, so an unqualified Timer would be ambiguous. This one raises Tick on the
    ''' UI thread.
    ''' </summary>
    Friend WithEvents TimerBlink As System.Windows.Forms.Timer
    Friend WithEvents UpdateTheUserstxtFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTheUsersListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents lblWorlds As System.Windows.Forms.Label
    Friend WithEvents btnReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnTeleport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerOnDuty As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReportsSummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentInformationAlertsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These check boxes sit beside chkGlobalBold, and their Checked values start False until the
    ''' designer or user changes them.
    ''' </summary>
    Friend WithEvents chkGlobalItalic As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlobalTab As System.Windows.Forms.CheckBox

End Class
