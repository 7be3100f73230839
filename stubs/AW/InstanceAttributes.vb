' Stands in for the typed attribute object of the AW SDK wrapper (Instance.Attributes): one property
' for each attribute the callers in src/ read or write, typed as they use it. The properties and
' Instance.GetInt/SetInt/GetString/SetString/GetBool/SetBool/SetFloat share one store.
Namespace AW

    Public Class InstanceAttributes

        Private ReadOnly _owner As Instance

        Friend Sub New(ByVal owner As Instance)
            _owner = owner
        End Sub

        Public Property AW_ATTRIBUTE_SESSIONID As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.AW_ATTRIBUTE_SESSIONID)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.AW_ATTRIBUTE_SESSIONID, value)
            End Set
        End Property

        Public Property AW_HUD_ABSOLUTE_LOC As HudOrigin
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.AW_HUD_ABSOLUTE_LOC), HudOrigin)
            End Get
            Set(ByVal value As HudOrigin)
                _owner.SetInt(Global.AW.Attributes.AW_HUD_ABSOLUTE_LOC, CInt(value))
            End Set
        End Property

        Public Property AW_HUD_PICTURE_HEIGHT As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.AW_HUD_PICTURE_HEIGHT)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.AW_HUD_PICTURE_HEIGHT, value)
            End Set
        End Property

        Public Property AW_HUD_PICTURE_PATH As String
            Get
                Return _owner.GetString(Global.AW.Attributes.AW_HUD_PICTURE_PATH)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.AW_HUD_PICTURE_PATH, value)
            End Set
        End Property

        Public Property AW_HUD_PICTURE_WIDTH As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.AW_HUD_PICTURE_WIDTH)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.AW_HUD_PICTURE_WIDTH, value)
            End Set
        End Property

        Public Property AW_HUD_TYPEANDFLAGS As HudElementFlag
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.AW_HUD_TYPEANDFLAGS), HudElementFlag)
            End Get
            Set(ByVal value As HudElementFlag)
                _owner.SetInt(Global.AW.Attributes.AW_HUD_TYPEANDFLAGS, CInt(value))
            End Set
        End Property

        Public Property AW_HUD_UNIQUEIDENTIFIER As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.AW_HUD_UNIQUEIDENTIFIER)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.AW_HUD_UNIQUEIDENTIFIER, value)
            End Set
        End Property

        Public Property AW_HUD_Z_ORDER As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.AW_HUD_Z_ORDER)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.AW_HUD_Z_ORDER, value)
            End Set
        End Property

        Public Property AvatarAddress As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.AvatarAddress)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.AvatarAddress, value)
            End Set
        End Property

        Public Property AvatarCitizen As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.AvatarCitizen)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.AvatarCitizen, value)
            End Set
        End Property

        Public Property AvatarName As String
            Get
                Return _owner.GetString(Global.AW.Attributes.AvatarName)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.AvatarName, value)
            End Set
        End Property

        Public Property AvatarPrivilege As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.AvatarPrivilege)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.AvatarPrivilege, value)
            End Set
        End Property

        Public Property AvatarSession As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.AvatarSession)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.AvatarSession, value)
            End Set
        End Property

        Public Property AvatarX As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.AvatarX)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.AvatarX, value)
            End Set
        End Property

        Public Property AvatarY As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.AvatarY)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.AvatarY, value)
            End Set
        End Property

        Public Property AvatarYaw As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.AvatarYaw)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.AvatarYaw, value)
            End Set
        End Property

        Public Property AvatarZ As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.AvatarZ)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.AvatarZ, value)
            End Set
        End Property

        Public Property CID As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.CID)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.CID, value)
            End Set
        End Property

        Public Property CellCombine As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.CellCombine)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.CellCombine, value)
            End Set
        End Property

        Public Property CellIterator As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.CellIterator)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.CellIterator, value)
            End Set
        End Property

        Public Property CellSequence As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.CellSequence)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.CellSequence, value)
            End Set
        End Property

        Public Property CellX As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.CellX)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.CellX, value)
            End Set
        End Property

        Public Property CellZ As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.CellZ)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.CellZ, value)
            End Set
        End Property

        Public Property ChatChannel As ChatChannels
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.ChatChannel), ChatChannels)
            End Get
            Set(ByVal value As ChatChannels)
                _owner.SetInt(Global.AW.Attributes.ChatChannel, CInt(value))
            End Set
        End Property

        Public Property ChatMessage As String
            Get
                Return _owner.GetString(Global.AW.Attributes.ChatMessage)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.ChatMessage, value)
            End Set
        End Property

        Public Property ChatType As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ChatType)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ChatType, value)
            End Set
        End Property

        Public Property CitizenBotLimit As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.CitizenBotLimit)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.CitizenBotLimit, value)
            End Set
        End Property

        Public Property CitizenName As String
            Get
                Return _owner.GetString(Global.AW.Attributes.CitizenName)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.CitizenName, value)
            End Set
        End Property

        Public Property CitizenNumber As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.CitizenNumber)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.CitizenNumber, value)
            End Set
        End Property

        Public Property CitizenOnTrial As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.CitizenOnTrial)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.CitizenOnTrial, value)
            End Set
        End Property

        Public Property CitizenUrl As String
            Get
                Return _owner.GetString(Global.AW.Attributes.CitizenUrl)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.CitizenUrl, value)
            End Set
        End Property

        Public Property CitizenshipNumber As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.CitizenshipNumber)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.CitizenshipNumber, value)
            End Set
        End Property

        Public Property CitizenshipPassword As String
            Get
                Return _owner.GetString(Global.AW.Attributes.CitizenshipPassword)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.CitizenshipPassword, value)
            End Set
        End Property

        Public Property ClickedName As String
            Get
                Return _owner.GetString(Global.AW.Attributes.ClickedName)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.ClickedName, value)
            End Set
        End Property

        Public Property ClickedSession As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ClickedSession)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ClickedSession, value)
            End Set
        End Property

        Public Property ConsoleBlue As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ConsoleBlue)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ConsoleBlue, value)
            End Set
        End Property

        Public Property ConsoleBold As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.ConsoleBold)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.ConsoleBold, value)
            End Set
        End Property

        ''' <summary>Sets and reads ConsoleRed, ConsoleGreen and ConsoleBlue together.</summary>
        Public Property ConsoleColor As Color
            Get
                Return Color.FromArgb(_owner.GetInt(Global.AW.Attributes.ConsoleRed), _owner.GetInt(Global.AW.Attributes.ConsoleGreen), _owner.GetInt(Global.AW.Attributes.ConsoleBlue))
            End Get
            Set(ByVal value As Color)
                Dim c As System.Drawing.Color = value
                _owner.SetInt(Global.AW.Attributes.ConsoleRed, c.R)
                _owner.SetInt(Global.AW.Attributes.ConsoleGreen, c.G)
                _owner.SetInt(Global.AW.Attributes.ConsoleBlue, c.B)
            End Set
        End Property

        Public Property ConsoleGreen As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ConsoleGreen)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ConsoleGreen, value)
            End Set
        End Property

        Public Property ConsoleItalics As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.ConsoleItalics)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.ConsoleItalics, value)
            End Set
        End Property

        Public Property ConsoleMessage As String
            Get
                Return _owner.GetString(Global.AW.Attributes.ConsoleMessage)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.ConsoleMessage, value)
            End Set
        End Property

        Public Property ConsoleMode As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.ConsoleMode)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.ConsoleMode, value)
            End Set
        End Property

        Public Property ConsoleRed As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ConsoleRed)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ConsoleRed, value)
            End Set
        End Property

        Public Property DisconnectReason As Result
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.DisconnectReason), Result)
            End Get
            Set(ByVal value As Result)
                _owner.SetInt(Global.AW.Attributes.DisconnectReason, CInt(value))
            End Set
        End Property

        Public Property DisplayName As String
            Get
                Return _owner.GetString(Global.AW.Attributes.DisplayName)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.DisplayName, value)
            End Set
        End Property

        Public Property EjectDuration As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.EjectDuration)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.EjectDuration, value)
            End Set
        End Property

        Public Property EjectSession As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.EjectSession)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.EjectSession, value)
            End Set
        End Property

        Public Property EjectionAddress As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.EjectionAddress)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.EjectionAddress, value)
            End Set
        End Property

        Public Property EjectionComment As String
            Get
                Return _owner.GetString(Global.AW.Attributes.EjectionComment)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.EjectionComment, value)
            End Set
        End Property

        Public Property EjectionCreationTime As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.EjectionCreationTime)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.EjectionCreationTime, value)
            End Set
        End Property

        Public Property EjectionExpirationTime As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.EjectionExpirationTime)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.EjectionExpirationTime, value)
            End Set
        End Property

        Public Property EjectionType As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.EjectionType)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.EjectionType, value)
            End Set
        End Property

        Public Property EnterGlobal As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.EnterGlobal)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.EnterGlobal, value)
            End Set
        End Property

        Public Property [Global] As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.[Global])
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.[Global], value)
            End Set
        End Property

        Public Property HudElementColor As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.HudElementColor), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.HudElementColor, CType(value, Integer))
            End Set
        End Property

        Public Property HudElementFlags As HudElementFlag
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.HudElementFlags), HudElementFlag)
            End Get
            Set(ByVal value As HudElementFlag)
                _owner.SetInt(Global.AW.Attributes.HudElementFlags, CInt(value))
            End Set
        End Property

        Public Property HudElementId As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.HudElementId)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.HudElementId, value)
            End Set
        End Property

        Public Property HudElementOpacity As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.HudElementOpacity)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.HudElementOpacity, value)
            End Set
        End Property

        Public Property HudElementOrigin As HudOrigin
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.HudElementOrigin), HudOrigin)
            End Get
            Set(ByVal value As HudOrigin)
                _owner.SetInt(Global.AW.Attributes.HudElementOrigin, CInt(value))
            End Set
        End Property

        Public Property HudElementSession As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.HudElementSession)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.HudElementSession, value)
            End Set
        End Property

        Public Property HudElementSizeX As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.HudElementSizeX)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.HudElementSizeX, value)
            End Set
        End Property

        Public Property HudElementSizeY As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.HudElementSizeY)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.HudElementSizeY, value)
            End Set
        End Property

        Public Property HudElementText As String
            Get
                Return _owner.GetString(Global.AW.Attributes.HudElementText)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.HudElementText, value)
            End Set
        End Property

        Public Property HudElementType As HudType
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.HudElementType), HudType)
            End Get
            Set(ByVal value As HudType)
                _owner.SetInt(Global.AW.Attributes.HudElementType, CInt(value))
            End Set
        End Property

        Public Property HudElementX As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.HudElementX)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.HudElementX, value)
            End Set
        End Property

        Public Property HudElementY As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.HudElementY)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.HudElementY, value)
            End Set
        End Property

        Public Property HudElementZ As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.HudElementZ)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.HudElementZ, value)
            End Set
        End Property

        Public Property IsGlobal As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.IsGlobal)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.IsGlobal, value)
            End Set
        End Property

        Public Property LoginApplication As String
            Get
                Return _owner.GetString(Global.AW.Attributes.LoginApplication)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.LoginApplication, value)
            End Set
        End Property

        Public Property LoginName As String
            Get
                Return _owner.GetString(Global.AW.Attributes.LoginName)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.LoginName, value)
            End Set
        End Property

        Public Property LoginOwner As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.LoginOwner)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.LoginOwner, value)
            End Set
        End Property

        Public Property LoginPrivilegePassword As String
            Get
                Return _owner.GetString(Global.AW.Attributes.LoginPrivilegePassword)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.LoginPrivilegePassword, value)
            End Set
        End Property

        Public Property MySession As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.MySession)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.MySession, value)
            End Set
        End Property

        Public Property MyType As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.MyType)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.MyType, value)
            End Set
        End Property

        Public Property MyX As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.MyX)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.MyX, value)
            End Set
        End Property

        Public Property MyY As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.MyY)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.MyY, value)
            End Set
        End Property

        Public Property MyYaw As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.MyYaw)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.MyYaw, value)
            End Set
        End Property

        Public Property MyZ As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.MyZ)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.MyZ, value)
            End Set
        End Property

        Public Property Name As String
            Get
                Return _owner.GetString(Global.AW.Attributes.Name)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.Name, value)
            End Set
        End Property

        Public Property ObjectAction As String
            Get
                Return _owner.GetString(Global.AW.Attributes.ObjectAction)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.ObjectAction, value)
            End Set
        End Property

        Public Property ObjectBuildTimestamp As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ObjectBuildTimestamp)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ObjectBuildTimestamp, value)
            End Set
        End Property

        Public Property ObjectData As Byte()
            Get
                Return _owner.GetBytes(Global.AW.Attributes.ObjectData)
            End Get
            Set(ByVal value As Byte())
                _owner.SetBytes(Global.AW.Attributes.ObjectData, value)
            End Set
        End Property

        Public Property ObjectDescription As String
            Get
                Return _owner.GetString(Global.AW.Attributes.ObjectDescription)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.ObjectDescription, value)
            End Set
        End Property

        Public Property ObjectId As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ObjectId)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ObjectId, value)
            End Set
        End Property

        Public Property ObjectModel As String
            Get
                Return _owner.GetString(Global.AW.Attributes.ObjectModel)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.ObjectModel, value)
            End Set
        End Property

        Public Property ObjectNumber As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ObjectNumber)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ObjectNumber, value)
            End Set
        End Property

        Public Property ObjectOwner As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ObjectOwner)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ObjectOwner, value)
            End Set
        End Property

        Public Property ObjectRoll As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ObjectRoll)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ObjectRoll, value)
            End Set
        End Property

        Public Property ObjectTilt As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ObjectTilt)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ObjectTilt, value)
            End Set
        End Property

        Public Property ObjectType As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ObjectType)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ObjectType, value)
            End Set
        End Property

        Public Property ObjectX As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ObjectX)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ObjectX, value)
            End Set
        End Property

        Public Property ObjectY As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ObjectY)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ObjectY, value)
            End Set
        End Property

        Public Property ObjectYaw As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ObjectYaw)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ObjectYaw, value)
            End Set
        End Property

        Public Property ObjectZ As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.ObjectZ)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.ObjectZ, value)
            End Set
        End Property

        Public Property QueryComplete As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.QueryComplete)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.QueryComplete, value)
            End Set
        End Property

        Public Property SaveRoom As String
            Get
                Return _owner.GetString(Global.AW.Attributes.SaveRoom)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.SaveRoom, value)
            End Set
        End Property

        Public Property TeleportWarp As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.TeleportWarp)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.TeleportWarp, value)
            End Set
        End Property

        Public Property TeleportWorld As String
            Get
                Return _owner.GetString(Global.AW.Attributes.TeleportWorld)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.TeleportWorld, value)
            End Set
        End Property

        Public Property TeleportX As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.TeleportX)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.TeleportX, value)
            End Set
        End Property

        Public Property TeleportY As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.TeleportY)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.TeleportY, value)
            End Set
        End Property

        Public Property TeleportYaw As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.TeleportYaw)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.TeleportYaw, value)
            End Set
        End Property

        Public Property TeleportZ As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.TeleportZ)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.TeleportZ, value)
            End Set
        End Property

        Public Property UniverseAllowBotsCav As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.UniverseAllowBotsCav)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.UniverseAllowBotsCav, value)
            End Set
        End Property

        Public Property UniverseAllowTourists As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.UniverseAllowTourists)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.UniverseAllowTourists, value)
            End Set
        End Property

        Public Property UniverseAllowTouristsCav As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.UniverseAllowTouristsCav)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.UniverseAllowTouristsCav, value)
            End Set
        End Property

        Public Property UniverseAnnualCharge As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.UniverseAnnualCharge)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.UniverseAnnualCharge, value)
            End Set
        End Property

        Public Property UniverseBrowserBeta As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.UniverseBrowserBeta)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.UniverseBrowserBeta, value)
            End Set
        End Property

        Public Property UniverseBrowserMinimum As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.UniverseBrowserMinimum)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.UniverseBrowserMinimum, value)
            End Set
        End Property

        Public Property UniverseBrowserRelease As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.UniverseBrowserRelease)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.UniverseBrowserRelease, value)
            End Set
        End Property

        Public Property UniverseBuildNumber As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.UniverseBuildNumber)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.UniverseBuildNumber, value)
            End Set
        End Property

        Public Property UniverseCavPath As String
            Get
                Return _owner.GetString(Global.AW.Attributes.UniverseCavPath)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.UniverseCavPath, value)
            End Set
        End Property

        Public Property UniverseCavPath2 As String
            Get
                Return _owner.GetString(Global.AW.Attributes.UniverseCavPath2)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.UniverseCavPath2, value)
            End Set
        End Property

        Public Property UniverseCitizenChangesAllowed As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.UniverseCitizenChangesAllowed)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.UniverseCitizenChangesAllowed, value)
            End Set
        End Property

        Public Property UniverseMonthlyCharge As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.UniverseMonthlyCharge)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.UniverseMonthlyCharge, value)
            End Set
        End Property

        Public Property UniverseName As String
            Get
                Return _owner.GetString(Global.AW.Attributes.UniverseName)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.UniverseName, value)
            End Set
        End Property

        Public Property UniverseNotepadUrl As String
            Get
                Return _owner.GetString(Global.AW.Attributes.UniverseNotepadUrl)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.UniverseNotepadUrl, value)
            End Set
        End Property

        Public Property UniverseObjectRefresh As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.UniverseObjectRefresh)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.UniverseObjectRefresh, value)
            End Set
        End Property

        Public Property UniverseRegisterMethod As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.UniverseRegisterMethod)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.UniverseRegisterMethod, value)
            End Set
        End Property

        Public Property UniverseRegistrationRequired As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.UniverseRegistrationRequired)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.UniverseRegistrationRequired, value)
            End Set
        End Property

        Public Property UniverseSearchUrl As String
            Get
                Return _owner.GetString(Global.AW.Attributes.UniverseSearchUrl)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.UniverseSearchUrl, value)
            End Set
        End Property

        Public Property UniverseTime As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.UniverseTime)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.UniverseTime, value)
            End Set
        End Property

        Public Property UniverseUserListEnabled As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.UniverseUserListEnabled)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.UniverseUserListEnabled, value)
            End Set
        End Property

        Public Property UniverseWelcomeMessage As String
            Get
                Return _owner.GetString(Global.AW.Attributes.UniverseWelcomeMessage)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.UniverseWelcomeMessage, value)
            End Set
        End Property

        Public Property UniverseWorldBeta As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.UniverseWorldBeta)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.UniverseWorldBeta, value)
            End Set
        End Property

        Public Property UniverseWorldMinimum As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.UniverseWorldMinimum)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.UniverseWorldMinimum, value)
            End Set
        End Property

        Public Property UniverseWorldRelease As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.UniverseWorldRelease)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.UniverseWorldRelease, value)
            End Set
        End Property

        Public Property UniverseWorldStart As String
            Get
                Return _owner.GetString(Global.AW.Attributes.UniverseWorldStart)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.UniverseWorldStart, value)
            End Set
        End Property

        Public Property UrlTarget3D As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.UrlTarget3D)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.UrlTarget3D, value)
            End Set
        End Property

        Public Property UserAllowDisownersTakeback As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.UserAllowDisownersTakeback)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.UserAllowDisownersTakeback, value)
            End Set
        End Property

        Public Property UserAllowGlobal As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.UserAllowGlobal)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.UserAllowGlobal, value)
            End Set
        End Property

        Public Property WorldAllow3AxisRotation As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldAllow3AxisRotation)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldAllow3AxisRotation, value)
            End Set
        End Property

        Public Property WorldAllowAvatarCollision As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldAllowAvatarCollision)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldAllowAvatarCollision, value)
            End Set
        End Property

        Public Property WorldAllowCitizenWhisper As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldAllowCitizenWhisper)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldAllowCitizenWhisper, value)
            End Set
        End Property

        Public Property WorldAllowFlying As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldAllowFlying)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldAllowFlying, value)
            End Set
        End Property

        Public Property WorldAllowObjectSelect As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldAllowObjectSelect)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldAllowObjectSelect, value)
            End Set
        End Property

        Public Property WorldAllowPassthru As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldAllowPassthru)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldAllowPassthru, value)
            End Set
        End Property

        Public Property WorldAllowTeleport As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldAllowTeleport)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldAllowTeleport, value)
            End Set
        End Property

        Public Property WorldAllowTouristBuild As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldAllowTouristBuild)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldAllowTouristBuild, value)
            End Set
        End Property

        Public Property WorldAllowTouristWhisper As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldAllowTouristWhisper)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldAllowTouristWhisper, value)
            End Set
        End Property

        Public Property WorldAlwaysShowNames As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldAlwaysShowNames)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldAlwaysShowNames, value)
            End Set
        End Property

        Public Property WorldAmbientLightColor As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldAmbientLightColor), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldAmbientLightColor, CType(value, Integer))
            End Set
        End Property

        Public Property WorldAvatarRefreshRate As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldAvatarRefreshRate)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldAvatarRefreshRate, value)
            End Set
        End Property

        Public Property WorldBackdrop As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldBackdrop)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldBackdrop, value)
            End Set
        End Property

        Public Property WorldBotmenuUrl As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldBotmenuUrl)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldBotmenuUrl, value)
            End Set
        End Property

        Public Property WorldBotsRight As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldBotsRight)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldBotsRight, value)
            End Set
        End Property

        Public Property WorldBuildNumber As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldBuildNumber)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldBuildNumber, value)
            End Set
        End Property

        Public Property WorldBuildRight As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldBuildRight)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldBuildRight, value)
            End Set
        End Property

        Public Property WorldBuoyancy As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldBuoyancy)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldBuoyancy, value)
            End Set
        End Property

        Public Property WorldCameraZoom As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldCameraZoom)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldCameraZoom, value)
            End Set
        End Property

        Public Property WorldCaretakerCapability As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldCaretakerCapability)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldCaretakerCapability, value)
            End Set
        End Property

        Public Property WorldCavObjectPassword As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldCavObjectPassword)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldCavObjectPassword, value)
            End Set
        End Property

        Public Property WorldCavObjectPath As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldCavObjectPath)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldCavObjectPath, value)
            End Set
        End Property

        Public Property WorldCavObjectRefresh As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldCavObjectRefresh)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldCavObjectRefresh, value)
            End Set
        End Property

        Public Property WorldCellLimit As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldCellLimit)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldCellLimit, value)
            End Set
        End Property

        Public Property WorldChatChannel1Color As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldChatChannel1Color), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldChatChannel1Color, CType(value, Integer))
            End Set
        End Property

        Public Property WorldChatChannel1Name As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldChatChannel1Name)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldChatChannel1Name, value)
            End Set
        End Property

        Public Property WorldChatChannel2Color As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldChatChannel2Color), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldChatChannel2Color, CType(value, Integer))
            End Set
        End Property

        Public Property WorldChatChannel2Name As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldChatChannel2Name)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldChatChannel2Name, value)
            End Set
        End Property

        Public Property WorldChatChannel3Color As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldChatChannel3Color), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldChatChannel3Color, CType(value, Integer))
            End Set
        End Property

        Public Property WorldChatChannel3Name As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldChatChannel3Name)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldChatChannel3Name, value)
            End Set
        End Property

        Public Property WorldChatChannel4Color As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldChatChannel4Color), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldChatChannel4Color, CType(value, Integer))
            End Set
        End Property

        Public Property WorldChatChannel4Name As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldChatChannel4Name)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldChatChannel4Name, value)
            End Set
        End Property

        Public Property WorldChatChannel5Color As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldChatChannel5Color), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldChatChannel5Color, CType(value, Integer))
            End Set
        End Property

        Public Property WorldChatChannel5Name As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldChatChannel5Name)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldChatChannel5Name, value)
            End Set
        End Property

        Public Property WorldChatDisableUrlClicks As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldChatDisableUrlClicks)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldChatDisableUrlClicks, value)
            End Set
        End Property

        Public Property WorldCloudsLayer1Mask As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldCloudsLayer1Mask)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldCloudsLayer1Mask, value)
            End Set
        End Property

        Public Property WorldCloudsLayer1Opacity As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldCloudsLayer1Opacity)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldCloudsLayer1Opacity, value)
            End Set
        End Property

        Public Property WorldCloudsLayer1SpeedX As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldCloudsLayer1SpeedX)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldCloudsLayer1SpeedX, value)
            End Set
        End Property

        Public Property WorldCloudsLayer1SpeedZ As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldCloudsLayer1SpeedZ)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldCloudsLayer1SpeedZ, value)
            End Set
        End Property

        Public Property WorldCloudsLayer1Texture As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldCloudsLayer1Texture)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldCloudsLayer1Texture, value)
            End Set
        End Property

        Public Property WorldCloudsLayer1Tile As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldCloudsLayer1Tile)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldCloudsLayer1Tile, value)
            End Set
        End Property

        Public Property WorldCloudsLayer2Mask As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldCloudsLayer2Mask)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldCloudsLayer2Mask, value)
            End Set
        End Property

        Public Property WorldCloudsLayer2Opacity As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldCloudsLayer2Opacity)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldCloudsLayer2Opacity, value)
            End Set
        End Property

        Public Property WorldCloudsLayer2SpeedX As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldCloudsLayer2SpeedX)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldCloudsLayer2SpeedX, value)
            End Set
        End Property

        Public Property WorldCloudsLayer2SpeedZ As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldCloudsLayer2SpeedZ)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldCloudsLayer2SpeedZ, value)
            End Set
        End Property

        Public Property WorldCloudsLayer2Texture As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldCloudsLayer2Texture)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldCloudsLayer2Texture, value)
            End Set
        End Property

        Public Property WorldCloudsLayer2Tile As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldCloudsLayer2Tile)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldCloudsLayer2Tile, value)
            End Set
        End Property

        Public Property WorldCloudsLayer3Mask As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldCloudsLayer3Mask)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldCloudsLayer3Mask, value)
            End Set
        End Property

        Public Property WorldCloudsLayer3Opacity As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldCloudsLayer3Opacity)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldCloudsLayer3Opacity, value)
            End Set
        End Property

        Public Property WorldCloudsLayer3SpeedX As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldCloudsLayer3SpeedX)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldCloudsLayer3SpeedX, value)
            End Set
        End Property

        Public Property WorldCloudsLayer3SpeedZ As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldCloudsLayer3SpeedZ)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldCloudsLayer3SpeedZ, value)
            End Set
        End Property

        Public Property WorldCloudsLayer3Texture As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldCloudsLayer3Texture)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldCloudsLayer3Texture, value)
            End Set
        End Property

        Public Property WorldCloudsLayer3Tile As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldCloudsLayer3Tile)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldCloudsLayer3Tile, value)
            End Set
        End Property

        Public Property WorldCreationTimestamp As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldCreationTimestamp)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldCreationTimestamp, value)
            End Set
        End Property

        Public Property WorldDisableAvatarList As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldDisableAvatarList)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldDisableAvatarList, value)
            End Set
        End Property

        Public Property WorldDisableChat As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldDisableChat)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldDisableChat, value)
            End Set
        End Property

        Public Property WorldDisableCreateUrl As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldDisableCreateUrl)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldDisableCreateUrl, value)
            End Set
        End Property

        Public Property WorldDisableMultipleMedia As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldDisableMultipleMedia)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldDisableMultipleMedia, value)
            End Set
        End Property

        Public Property WorldDisableShadows As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldDisableShadows)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldDisableShadows, value)
            End Set
        End Property

        Public Property WorldEjectCapability As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldEjectCapability)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldEjectCapability, value)
            End Set
        End Property

        Public Property WorldEjectRight As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldEjectRight)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldEjectRight, value)
            End Set
        End Property

        Public Property WorldEminentDomainRight As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldEminentDomainRight)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldEminentDomainRight, value)
            End Set
        End Property

        Public Property WorldEnableBumpEvent As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldEnableBumpEvent)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldEnableBumpEvent, value)
            End Set
        End Property

        Public Property WorldEnableCameraCollision As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldEnableCameraCollision)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldEnableCameraCollision, value)
            End Set
        End Property

        Public Property WorldEnableCav As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldEnableCav)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldEnableCav, value)
            End Set
        End Property

        Public Property WorldEnablePav As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldEnablePav)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldEnablePav, value)
            End Set
        End Property

        Public Property WorldEnableReferer As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldEnableReferer)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldEnableReferer, value)
            End Set
        End Property

        Public Property WorldEnableSyncEvents As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldEnableSyncEvents)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldEnableSyncEvents, value)
            End Set
        End Property

        Public Property WorldEnableTerrain As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldEnableTerrain)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldEnableTerrain, value)
            End Set
        End Property

        Public Property WorldEnableWireframe As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldEnableWireframe)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldEnableWireframe, value)
            End Set
        End Property

        Public Property WorldEnterRight As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldEnterRight)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldEnterRight, value)
            End Set
        End Property

        Public Property WorldEntryPoint As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldEntryPoint)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldEntryPoint, value)
            End Set
        End Property

        Public Property WorldExpiration As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldExpiration)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldExpiration, value)
            End Set
        End Property

        Public Property WorldExportRight As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldExportRight)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldExportRight, value)
            End Set
        End Property

        Public Property WorldFogColor As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldFogColor), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldFogColor, CType(value, Integer))
            End Set
        End Property

        Public Property WorldFogEnable As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldFogEnable)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldFogEnable, value)
            End Set
        End Property

        Public Property WorldFogMaximum As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldFogMaximum)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldFogMaximum, value)
            End Set
        End Property

        Public Property WorldFogMinimum As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldFogMinimum)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldFogMinimum, value)
            End Set
        End Property

        Public Property WorldFogTinted As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldFogTinted)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldFogTinted, value)
            End Set
        End Property

        Public Property WorldFriction As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldFriction)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldFriction, value)
            End Set
        End Property

        Public Property WorldGravity As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldGravity)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldGravity, value)
            End Set
        End Property

        Public Property WorldGround As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldGround)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldGround, value)
            End Set
        End Property

        Public Property WorldHomePage As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldHomePage)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldHomePage, value)
            End Set
        End Property

        Public Property WorldKeywords As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldKeywords)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldKeywords, value)
            End Set
        End Property

        Public Property WorldLightColor As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldLightColor), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldLightColor, CType(value, Integer))
            End Set
        End Property

        Public Property WorldLightDrawBright As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldLightDrawBright)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldLightDrawBright, value)
            End Set
        End Property

        Public Property WorldLightDrawFront As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldLightDrawFront)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldLightDrawFront, value)
            End Set
        End Property

        Public Property WorldLightDrawSize As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldLightDrawSize)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldLightDrawSize, value)
            End Set
        End Property

        Public Property WorldLightMask As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldLightMask)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldLightMask, value)
            End Set
        End Property

        Public Property WorldLightSourceColor As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldLightSourceColor), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldLightSourceColor, CType(value, Integer))
            End Set
        End Property

        Public Property WorldLightSourceUseColor As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldLightSourceUseColor)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldLightSourceUseColor, value)
            End Set
        End Property

        Public Property WorldLightTexture As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldLightTexture)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldLightTexture, value)
            End Set
        End Property

        Public Property WorldLightX As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldLightX)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldLightX, value)
            End Set
        End Property

        Public Property WorldLightY As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldLightY)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldLightY, value)
            End Set
        End Property

        Public Property WorldLightZ As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldLightZ)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldLightZ, value)
            End Set
        End Property

        Public Property WorldListMore As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldListMore)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldListMore, value)
            End Set
        End Property

        Public Property WorldListName As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldListName)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldListName, value)
            End Set
        End Property

        Public Property WorldListRating As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldListRating)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldListRating, value)
            End Set
        End Property

        Public Property WorldListStatus As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldListStatus)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldListStatus, value)
            End Set
        End Property

        Public Property WorldListUsers As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldListUsers)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldListUsers, value)
            End Set
        End Property

        Public Property WorldMaxLightRadius As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldMaxLightRadius)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldMaxLightRadius, value)
            End Set
        End Property

        Public Property WorldMaxUsers As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldMaxUsers)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldMaxUsers, value)
            End Set
        End Property

        Public Property WorldMinimumVisibility As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldMinimumVisibility)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldMinimumVisibility, value)
            End Set
        End Property

        Public Property WorldMoverEmptyResetTimeout As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldMoverEmptyResetTimeout)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldMoverEmptyResetTimeout, value)
            End Set
        End Property

        Public Property WorldMoverUsedResetTimeout As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldMoverUsedResetTimeout)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldMoverUsedResetTimeout, value)
            End Set
        End Property

        Public Property WorldName As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldName)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldName, value)
            End Set
        End Property

        Public Property WorldObjectCount As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldObjectCount)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldObjectCount, value)
            End Set
        End Property

        Public Property WorldObjectPath As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldObjectPath)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldObjectPath, value)
            End Set
        End Property

        Public Property WorldObjectRefresh As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldObjectRefresh)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldObjectRefresh, value)
            End Set
        End Property

        Public Property WorldOwner As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldOwner)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldOwner, value)
            End Set
        End Property

        Public Property WorldPublicSpeakerRight As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldPublicSpeakerRight)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldPublicSpeakerRight, value)
            End Set
        End Property

        Public Property WorldRating As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldRating)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldRating, value)
            End Set
        End Property

        Public Property WorldRepeatingGround As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldRepeatingGround)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldRepeatingGround, value)
            End Set
        End Property

        Public Property WorldRestrictedRadius As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldRestrictedRadius)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldRestrictedRadius, value)
            End Set
        End Property

        Public Property WorldSize As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldSize)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldSize, value)
            End Set
        End Property

        Public Property WorldSkyBottomColor As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldSkyBottomColor), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldSkyBottomColor, CType(value, Integer))
            End Set
        End Property

        Public Property WorldSkyEastColor As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldSkyEastColor), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldSkyEastColor, CType(value, Integer))
            End Set
        End Property

        Public Property WorldSkyNorthColor As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldSkyNorthColor), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldSkyNorthColor, CType(value, Integer))
            End Set
        End Property

        Public Property WorldSkySouthColor As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldSkySouthColor), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldSkySouthColor, CType(value, Integer))
            End Set
        End Property

        Public Property WorldSkyTopColor As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldSkyTopColor), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldSkyTopColor, CType(value, Integer))
            End Set
        End Property

        Public Property WorldSkyWestColor As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldSkyWestColor), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldSkyWestColor, CType(value, Integer))
            End Set
        End Property

        Public Property WorldSkybox As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldSkybox)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldSkybox, value)
            End Set
        End Property

        Public Property WorldSlopeslideEnabled As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldSlopeslideEnabled)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldSlopeslideEnabled, value)
            End Set
        End Property

        Public Property WorldSlopeslideMaxAngle As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldSlopeslideMaxAngle)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldSlopeslideMaxAngle, value)
            End Set
        End Property

        Public Property WorldSlopeslideMinAngle As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldSlopeslideMinAngle)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldSlopeslideMinAngle, value)
            End Set
        End Property

        Public Property WorldSoundAmbient As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldSoundAmbient)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldSoundAmbient, value)
            End Set
        End Property

        Public Property WorldSoundFootstep As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldSoundFootstep)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldSoundFootstep, value)
            End Set
        End Property

        Public Property WorldSoundWaterEnter As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldSoundWaterEnter)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldSoundWaterEnter, value)
            End Set
        End Property

        Public Property WorldSoundWaterExit As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldSoundWaterExit)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldSoundWaterExit, value)
            End Set
        End Property

        Public Property WorldSpeakRight As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldSpeakRight)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldSpeakRight, value)
            End Set
        End Property

        Public Property WorldSpecialCommands As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldSpecialCommands)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldSpecialCommands, value)
            End Set
        End Property

        Public Property WorldSpecialCommandsRight As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldSpecialCommandsRight)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldSpecialCommandsRight, value)
            End Set
        End Property

        Public Property WorldSpecialObjectsRight As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldSpecialObjectsRight)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldSpecialObjectsRight, value)
            End Set
        End Property

        Public Property WorldTerrainAmbient As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldTerrainAmbient)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldTerrainAmbient, value)
            End Set
        End Property

        Public Property WorldTerrainDiffuse As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldTerrainDiffuse)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldTerrainDiffuse, value)
            End Set
        End Property

        Public Property WorldTerrainOffset As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldTerrainOffset)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldTerrainOffset, value)
            End Set
        End Property

        Public Property WorldTerrainRight As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldTerrainRight)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldTerrainRight, value)
            End Set
        End Property

        Public Property WorldTerrainTimestamp As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldTerrainTimestamp)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldTerrainTimestamp, value)
            End Set
        End Property

        Public Property WorldTitle As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldTitle)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldTitle, value)
            End Set
        End Property

        Public Property WorldV4ObjectsRight As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldV4ObjectsRight)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldV4ObjectsRight, value)
            End Set
        End Property

        Public Property WorldVoipConferenceGlobal As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldVoipConferenceGlobal)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldVoipConferenceGlobal, value)
            End Set
        End Property

        Public Property WorldVoipModerateGlobal As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldVoipModerateGlobal)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldVoipModerateGlobal, value)
            End Set
        End Property

        Public Property WorldVoipRight As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldVoipRight)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldVoipRight, value)
            End Set
        End Property

        Public Property WorldVoipcastHost As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldVoipcastHost)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldVoipcastHost, value)
            End Set
        End Property

        Public Property WorldVoipcastPort As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldVoipcastPort)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldVoipcastPort, value)
            End Set
        End Property

        Public Property WorldWaitLimit As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldWaitLimit)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldWaitLimit, value)
            End Set
        End Property

        Public Property WorldWaterBottomMask As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldWaterBottomMask)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldWaterBottomMask, value)
            End Set
        End Property

        Public Property WorldWaterBottomTexture As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldWaterBottomTexture)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldWaterBottomTexture, value)
            End Set
        End Property

        Public Property WorldWaterColor As Color
            Get
                Return CType(_owner.GetInt(Global.AW.Attributes.WorldWaterColor), Color)
            End Get
            Set(ByVal value As Color)
                _owner.SetInt(Global.AW.Attributes.WorldWaterColor, CType(value, Integer))
            End Set
        End Property

        Public Property WorldWaterEnabled As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldWaterEnabled)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldWaterEnabled, value)
            End Set
        End Property

        Public Property WorldWaterFriction As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldWaterFriction)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldWaterFriction, value)
            End Set
        End Property

        Public Property WorldWaterLevel As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldWaterLevel)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldWaterLevel, value)
            End Set
        End Property

        Public Property WorldWaterMask As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldWaterMask)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldWaterMask, value)
            End Set
        End Property

        Public Property WorldWaterOpacity As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldWaterOpacity)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldWaterOpacity, value)
            End Set
        End Property

        Public Property WorldWaterSpeed As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldWaterSpeed)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldWaterSpeed, value)
            End Set
        End Property

        Public Property WorldWaterSurfaceMove As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldWaterSurfaceMove)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldWaterSurfaceMove, value)
            End Set
        End Property

        Public Property WorldWaterTexture As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldWaterTexture)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldWaterTexture, value)
            End Set
        End Property

        Public Property WorldWaterUnderTerrain As Boolean
            Get
                Return _owner.GetBool(Global.AW.Attributes.WorldWaterUnderTerrain)
            End Get
            Set(ByVal value As Boolean)
                _owner.SetBool(Global.AW.Attributes.WorldWaterUnderTerrain, value)
            End Set
        End Property

        Public Property WorldWaterVisibility As Integer
            Get
                Return _owner.GetInt(Global.AW.Attributes.WorldWaterVisibility)
            End Get
            Set(ByVal value As Integer)
                _owner.SetInt(Global.AW.Attributes.WorldWaterVisibility, value)
            End Set
        End Property

        Public Property WorldWaterWaveMove As Single
            Get
                Return _owner.GetFloat(Global.AW.Attributes.WorldWaterWaveMove)
            End Get
            Set(ByVal value As Single)
                _owner.SetFloat(Global.AW.Attributes.WorldWaterWaveMove, value)
            End Set
        End Property

        Public Property WorldWelcomeMessage As String
            Get
                Return _owner.GetString(Global.AW.Attributes.WorldWelcomeMessage)
            End Get
            Set(ByVal value As String)
                _owner.SetString(Global.AW.Attributes.WorldWelcomeMessage, value)
            End Set
        End Property

    End Class

End Namespace
