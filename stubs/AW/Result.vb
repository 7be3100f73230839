' Stands in for the result codes of the AW SDK wrapper (enum AW.Result), written from the callers in
' src/. The codes and their meanings follow the messages LoginForm1.vb shows for them; every other
' name the callers use sits on the code whose message its callers show, so names that mean one
' thing share one value.
Namespace AW

    Public Enum Result
        ' 0: success
        Success = 0
        Ok = 0
        Succeeded = 0
        NoError = 0
        ResultOk = 0
        _Success = 0
        ObjectAdded = 0

        ' 1: citizenship of the owner has expired
        CitizenNotExpired = 1
        LoginExpiredWarningOwner = 1
        BotCitizenTooYoung = 1

        ' 3: no citizenship with a matching citizen number was found
        CitizenNotFound = 3
        LoginUserNotCitizen = 3
        NO_SUCH_CITIZEN = 3
        AttributeUnavailable = 3

        ' 13: unable to login due to invalid password
        PasswordInvalid = 13
        CitizenPasswordInvalid = 13
        LoginInvalidPrivilegePassword = 13

        ' 27: no world with a matching name has been started on the server
        NoSuchWorld = 27
        EnterNoWorld = 27
        WorldNotFound = 27
        UnknownWorld = 27
        WorldPopUndefined = 27
        ECNE_COULD_NOT_LOCATE_NAMED_ENTITY = 27

        ' 32: not authorized
        NotAuthorized = 32
        Unauthorized = 32
        PARAM_MISSING_1 = 32
        ErrorNoPerm = 32
        ObjectNoControl = 32
        ObjDeleteNoPrivilege = 32

        ' 58: SDK build is outdated
        SDKOutdated = 58
        SDKOutOfDate = 58
        SDK_OutOfDate = 58

        ' 59: bot limit of the owner citizenship would be exceeded
        BotLimitExceeded = 59
        LoginBotLimit = 59
        CitizenLimitExceeded = 59

        ' 67: no user with a matching session number has entered the world
        NoSuchSession = 67
        AUTHNoSession = 67
        NoSession = 67
        NO_MATCH = 67
        OccupantNotFound2 = 67
        UserNotFound = 67

        ' 77: citizenship of the owner has been disabled
        CitizenDisabled = 77
        LoginDisableWarningOwner = 77
        CitizenCancelled = 77

        ' 108-113: bad names
        NameInvalidCharacters = 108
        LoginNameHasInvalidCharacters = 108
        BotNameInvalid = 108
        NameInvalidBlanks = 109
        LoginNameHasInvalidBlank = 109
        BotNameHasInvalidBlanks = 109
        NameEndsWithBlank = 111
        LoginNameHasEndBlank = 111
        BotNameEndsWithBlank = 111
        NameTooLong = 112
        LoginNameIsTooLong = 112
        BotNameTooLong = 112
        NameTooShort = 113
        LoginNameIsTooShort = 113
        BotNameTooShort = 113

        ' Object building (frmSeed, frmQuery.BuildWorld.vb): each its own message
        ObjTypeInvalid = 200
        LocScriptImmunity = 201
        LocOutOfBounds = 202
        LocEncroachesProp = 203
        ElemAlreadyExists = 204
        CellLimitExceeded = 205
        NoBuildRightsInWorld = 206
        StopSpammingDammit = 207
        ObjModelNotFound = 208
        DBError = 209
        ' no object with the ObjectId / ObjectNumber asked for (ObjectQuery, ObjectDelete)
        NoSuchObject = 210

        ' 402: timeout
        Timeout = 402

        ' 439: connection to the server is down
        ConnectionDown = 439
        ConnectionToServerIsDown = 439
        CONNECTION_INACTIVE = 439
        NoConnection = 439
        ServerDown = 439
        NetwServerDown = 439
        ERROR_CONNECTION_DOWN = 439
        ResultEngineConnectionDown = 439
        _ERR_Server_Connect_Down = 439

        ' 444: SDK API has not been initialized
        NotInitialized = 444
        ApiUninitialized = 444
        SDKNotInit = 444
        SDKNotInitialized = 444
        SDK_API_NOT_INITIALIZED = 444
        SDK_NotInitialized = 444
        NotSDKInitialized = 444
        ERROR_API_NOT_INITIALIZED = 444
        ResultNotInited = 444
        _ERR_Not_Initialized = 444

        ' 445: no instance
        NoInstance = 445
        InstanceInvalid = 445
        NULL_INSTANCE = 445
        NullInstance = 445
        SDK_NoInstance = 445
        ERROR_NO_INSTANCE = 445
        ResultNoInstance = 445
        _ERR_No_Instance = 445

        ' 446: lost connection to the world, the SDK tries again (Form1.DataFilesAndConnection.vb AW_EventWorldDisconnect)
        NoBind = 446

        ' 447: no such ejection (Instance.WorldEjectionNext / UniverseEjectionNext)
        NoSuchEjection = 447

        ' 448: would exceed the maximum number of operations per second
        TooFast = 448
        NotYet = 448
        StateChangeExceed = 448
        ACTION_EXCEEDS_OPERATIONS_PER_SECOND_LIMIT = 448
        PARAM_RANGE_ERROR_1 = 448
        _ERR_Exceeded = 448

        ' 466: disconnected from world due to ejection
        Ejected = 466
        EJECTED_FROM_WORLD = 466
        BotExpelledFromWorld = 466
        WorldLogout = 466
        VerbEjectExcess = 466
        NetWorldConnectionLost = 466
        EnterGlobalNoAccess = 466

        ' 467: citizenship of the owner does not have bot rights in the world
        BotRightsMissing = 467
        EnterUnauthorizedBot = 467
        CitizenNotAllowedInWorld = 467
        NetWrongWorldPrivs = 467
        NotWelcome = 467
        EnterGlobalNoBotRights = 467
        OWNER_NOT_IN_PALACE_RELAY = 467
    End Enum

End Namespace
