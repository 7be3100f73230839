' Stands in for the universe server and world servers the bot logs into (run: mono AWServer.exe PORT
' WORLDFILE). Listens on 127.0.0.1:PORT for the SDK stand-in (stubs/AW, one JSON object per line),
' answers from the world file, prints every request a bot sends on standard output (one line each),
' and turns lines typed on standard input into people acting in a world (type "help").
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports AWAttribute = AW.Attributes
Imports AWResult = AW.Result

Public Class BotClient
    Public Id As Integer
    Public Writer As StreamWriter
    Public LoggedIn As Boolean
    Public Citizen As Integer
    Public Name As String = "?"
    Public Session As Integer
    Public World As World

    Public ReadOnly Property Label As String
        Get
            Return "[" & Name & If(Session <> 0, "#" & Session, "") & "]"
        End Get
    End Property

    Public Sub Send(ByVal message As JObject)
        SyncLock Me
            Try
                If Writer IsNot Nothing Then Writer.WriteLine(message.ToString(Formatting.None))
            Catch ex As Exception
            End Try
        End SyncLock
    End Sub
End Class

Public Module Program

    Private _state As WorldFile
    Private ReadOnly _lock As New Object
    Private ReadOnly _clients As New List(Of BotClient)
    Private _nextSession As Integer = 100
    Private _nextClient As Integer

    Public Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: mono AWServer.exe PORT WORLDFILE")
            Return 2
        End If
        Dim port As Integer = CInt(args(0))
        _state = WorldFile.Load(args(1))
        For Each w As World In _state.Worlds
            For Each p As Person In w.People
                _nextSession = Math.Max(_nextSession, p.Session + 1)
            Next
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Print("listening on 127.0.0.1:" & port & ", world file " & args(1) & " (" & _state.Worlds.Count & " worlds, " & _state.Citizens.Count & " citizens); type help")
        Dim acceptThread As New Thread(Sub() AcceptLoop(listener))
        acceptThread.IsBackground = True
        acceptThread.Start()
        Do
            Dim line As String = Console.In.ReadLine()
            If line Is Nothing Then
                ' Standard input closed: keep serving.
                Thread.Sleep(Timeout.Infinite)
            End If
            Try
                SyncLock _lock
                    If Not Command(line.Trim()) Then Exit Do
                End SyncLock
            Catch ex As Exception
                Print("error: " & ex.Message)
            End Try
        Loop
        listener.Stop()
        Return 0
    End Function

    Private ReadOnly _printLock As New Object

    Public Sub Print(ByVal text As String)
        SyncLock _printLock
            Console.Out.WriteLine(text)
            Console.Out.Flush()
        End SyncLock
    End Sub

#Region "Network"

    Private Sub AcceptLoop(ByVal listener As TcpListener)
        Do
            Dim tcp As TcpClient
            Try
                tcp = listener.AcceptTcpClient()
            Catch ex As Exception
                Return
            End Try
            Dim thread As New Thread(Sub() Serve(tcp))
            thread.IsBackground = True
            thread.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal tcp As TcpClient)
        Dim client As New BotClient With {.Id = Interlocked.Increment(_nextClient)}
        Try
            Dim stream As NetworkStream = tcp.GetStream()
            Dim reader As New StreamReader(stream, New UTF8Encoding(False))
            client.Writer = New StreamWriter(stream, New UTF8Encoding(False)) With {.AutoFlush = True, .NewLine = vbLf}
            SyncLock _lock
                _clients.Add(client)
            End SyncLock
            Do
                Dim line As String = reader.ReadLine()
                If line Is Nothing Then Exit Do
                If line.Trim() = "" Then Continue Do
                Dim request As JObject = JObject.Parse(line)
                Dim op As String = request.Value(Of String)("op")
                If op = "Dispose" Then Exit Do
                Dim reply As New JObject
                Dim rc As AWResult
                SyncLock _lock
                    Try
                        rc = Handle(client, op, CType(request("args"), JArray), CType(request("attrs"), JObject), reply)
                    Catch ex As Exception
                        Print(client.Label & " " & op & " failed: " & ex.Message)
                        rc = AWResult.NotAuthorized
                    End Try
                    Dim answer As New JObject
                    answer("re") = request("id")
                    answer("rc") = CInt(rc)
                    answer("attrs") = reply
                    client.Send(answer)
                    For Each push As JObject In _afterReply
                        client.Send(push)
                    Next
                    _afterReply.Clear()
                End SyncLock
            Loop
        Catch ex As Exception
        End Try
        SyncLock _lock
            _clients.Remove(client)
            If client.LoggedIn Then Print(client.Label & " Logout")
            client.World = Nothing
            client.Writer = Nothing
        End SyncLock
        Try
            tcp.Close()
        Catch ex As Exception
        End Try
    End Sub

    ' Pushes to the calling bot that must follow its reply (events of Enter / Login, WorldEject, WorldAttributesChange).
    Private ReadOnly _afterReply As New List(Of JObject)

#End Region

#Region "Attributes on the wire"

    Private Function Key(ByVal attribute As AWAttribute) As String
        Return CInt(attribute).ToString()
    End Function

    Private Sub Put(ByVal attrs As JObject, ByVal attribute As AWAttribute, ByVal value As Object)
        attrs(Key(attribute)) = If(value Is Nothing, CType("", JToken), JToken.FromObject(value))
    End Sub

    ''' <summary>A value the bot sent, as text ("" when it sent none).</summary>
    Private Function Text(ByVal attrs As JObject, ByVal attribute As AWAttribute) As String
        If attrs Is Nothing Then Return ""
        Dim token As JToken = attrs(Key(attribute))
        If token Is Nothing OrElse token.Type = JTokenType.Null Then Return ""
        If token.Type = JTokenType.Boolean Then Return If(token.Value(Of Boolean)(), "True", "False")
        If token.Type = JTokenType.Float Then Return token.Value(Of Double)().ToString(Globalization.CultureInfo.InvariantCulture)
        Return token.ToString()
    End Function

    Private Function Number(ByVal attrs As JObject, ByVal attribute As AWAttribute) As Integer
        Return CInt(Math.Round(Val(Text(attrs, attribute))))
    End Function

    Private Function Flag(ByVal attrs As JObject, ByVal attribute As AWAttribute) As Boolean
        Dim value As String = Text(attrs, attribute)
        Return value.Equals("True", StringComparison.OrdinalIgnoreCase) OrElse Val(value) <> 0
    End Function

    ''' <summary>Attribute names written in the world file to their numbers ("" when not an attribute).</summary>
    Private Function NumberOfName(ByVal name As String) As String
        Dim value As Object = Nothing
        Try
            value = [Enum].Parse(GetType(AWAttribute), name, True)
        Catch ex As ArgumentException
            Return ""
        End Try
        Return CInt(value).ToString()
    End Function

    ' Numbers to the name written in the world file (one name for names that share a number).
    Private _names As Dictionary(Of Integer, String)

    Private Function NameOfNumber(ByVal number As Integer) As String
        If _names Is Nothing Then
            _names = New Dictionary(Of Integer, String)
            Dim aliases As String() = {"SaveRoom", "Global", "IsGlobal", "Name", "CitizenshipNumber", "CitizenshipPassword", "CID", "DisplayName"}
            For Each name As String In [Enum].GetNames(GetType(AWAttribute))
                Dim value As Integer = CInt([Enum].Parse(GetType(AWAttribute), name))
                Dim preferred As Boolean = Not name.StartsWith("AW_") AndAlso Not aliases.Contains(name)
                If Not _names.ContainsKey(value) OrElse (preferred AndAlso (_names(value).StartsWith("AW_") OrElse aliases.Contains(_names(value)))) Then
                    _names(value) = name
                End If
            Next
        End If
        Dim found As String = Nothing
        If _names.TryGetValue(number, found) Then Return found
        Return Nothing
    End Function

    Private Sub PutAll(ByVal attrs As JObject, ByVal values As Dictionary(Of String, String))
        For Each pair In values
            Dim number As String = NumberOfName(pair.Key)
            If number <> "" Then attrs(number) = pair.Value
        Next
    End Sub

    ''' <summary>The attributes of a world as a bot in it sees them.</summary>
    Private Sub PutWorld(ByVal attrs As JObject, ByVal client As BotClient, ByVal world As World)
        PutAll(attrs, world.Attributes)
        Put(attrs, AWAttribute.WorldName, world.Name.ToLower())
        Put(attrs, AWAttribute.WorldObjectCount, world.Objects.Count)
        Dim caretaker As Boolean = world.IsCaretaker(client.Citizen)
        Put(attrs, AWAttribute.WorldCaretakerCapability, caretaker)
        Put(attrs, AWAttribute.WorldEjectCapability, caretaker OrElse Global.AW.Utility.InRightsList(world.Attribute("WorldEjectRight"), client.Citizen))
    End Sub

    Private Function PersonAttrs(ByVal p As Person) As JObject
        Dim attrs As New JObject
        Put(attrs, AWAttribute.AvatarName, p.Name)
        Put(attrs, AWAttribute.AvatarSession, p.Session)
        Put(attrs, AWAttribute.AvatarCitizen, p.Citizen)
        Put(attrs, AWAttribute.AvatarPrivilege, p.Privilege)
        Put(attrs, AWAttribute.AvatarX, p.X)
        Put(attrs, AWAttribute.AvatarY, p.Y)
        Put(attrs, AWAttribute.AvatarZ, p.Z)
        Put(attrs, AWAttribute.AvatarYaw, p.Yaw)
        Return attrs
    End Function

    Private Function ObjectAttrs(ByVal o As WorldObject) As JObject
        Dim attrs As New JObject
        Put(attrs, AWAttribute.ObjectNumber, o.Number)
        Put(attrs, AWAttribute.ObjectId, o.Number)
        Put(attrs, AWAttribute.ObjectOwner, o.Owner)
        Put(attrs, AWAttribute.ObjectBuildTimestamp, o.BuildTime)
        Put(attrs, AWAttribute.ObjectX, o.X)
        Put(attrs, AWAttribute.ObjectY, o.Y)
        Put(attrs, AWAttribute.ObjectZ, o.Z)
        Put(attrs, AWAttribute.ObjectYaw, o.Yaw)
        Put(attrs, AWAttribute.ObjectTilt, o.Tilt)
        Put(attrs, AWAttribute.ObjectRoll, o.Roll)
        Put(attrs, AWAttribute.ObjectType, o.Type)
        Put(attrs, AWAttribute.ObjectModel, o.Model)
        Put(attrs, AWAttribute.ObjectDescription, o.Description)
        Put(attrs, AWAttribute.ObjectAction, o.Action)
        Put(attrs, AWAttribute.ObjectData, o.Data)
        Put(attrs, AWAttribute.CellX, o.CellX)
        Put(attrs, AWAttribute.CellZ, o.CellZ)
        Return attrs
    End Function

    Private Function EjectionAttrs(ByVal e As Ejection, ByVal type As Integer) As JObject
        Dim attrs As New JObject
        Put(attrs, AWAttribute.EjectionType, type)
        Put(attrs, AWAttribute.EjectionAddress, e.Address)
        Put(attrs, AWAttribute.EjectionExpirationTime, e.Expiration)
        Put(attrs, AWAttribute.EjectionCreationTime, e.Creation)
        Put(attrs, AWAttribute.EjectionComment, e.Comment)
        Return attrs
    End Function

    Private Function EventMessage(ByVal name As String, ByVal attrs As JObject) As JObject
        Dim message As New JObject
        message("event") = name
        message("attrs") = attrs
        Return message
    End Function

    ''' <summary>Sends an event to every bot in a world (except one, when given).</summary>
    Private Sub PushWorld(ByVal world As World, ByVal name As String, ByVal attrs As JObject, Optional ByVal except As BotClient = Nothing)
        For Each c As BotClient In _clients.ToArray()
            If c.World Is world AndAlso c IsNot except Then c.Send(EventMessage(name, attrs))
        Next
    End Sub

    Private Function Describe(ByVal session As Integer, ByVal world As World) As String
        If session = 0 Then Return "everyone"
        If world IsNot Nothing Then
            Dim p As Person = world.FindPerson(session)
            If p IsNot Nothing Then Return p.Name & "#" & session
        End If
        For Each c As BotClient In _clients
            If c.Session = session Then Return c.Name & "#" & session
        Next
        Return "#" & session & " (nobody)"
    End Function

    Private Function Quote(ByVal value As String) As String
        Return """" & value & """"
    End Function

#End Region

#Region "Requests"

    Private Function Arg(ByVal args As JArray, ByVal index As Integer) As String
        If args Is Nothing OrElse index >= args.Count Then Return ""
        Return args(index).ToString()
    End Function

    Private Function Handle(ByVal client As BotClient, ByVal op As String, ByVal args As JArray, ByVal a As JObject, ByVal reply As JObject) As AWResult
        If op <> "Login" AndAlso Not client.LoggedIn Then Return AWResult.NotInitialized
        Dim world As World = client.World
        Select Case op
            Case "Login"
                Return Login(client, a, reply)
            Case "Enter"
                Return Enter(client, Arg(args, 0), a, reply)
            Case "WorldList"
                For Each w As World In _state.Worlds
                    Dim info As New JObject
                    Put(info, AWAttribute.WorldListName, w.Name)
                    ' Every world is listed with status 1 here, whatever its attributes say; the
                    ' real universe server reports each world's own status.
                    Put(info, AWAttribute.WorldListStatus, 1)
                    Put(info, AWAttribute.WorldListRating, CInt(Val(w.Attribute("WorldRating"))))
                    Put(info, AWAttribute.WorldListUsers, w.People.Count + _clients.Where(Function(c) c.World Is w).Count())
                    client.Send(EventMessage("EventWorldInfo", info))
                Next
                ' The whole list goes out before the one reply, and WorldListMore is always False.
                ' The real universe server can send a long list in parts, setting WorldListMore to
                ' True until the last part.
                Put(reply, AWAttribute.WorldListMore, False)
                Print(client.Label & " WorldList (" & _state.Worlds.Count & " worlds)")
                Return AWResult.Success
            Case "CitizenAttributesByNumber", "CitizenAttributesByName"
                Dim found As Citizen
                If op = "CitizenAttributesByNumber" Then
                    Dim wanted As Integer = CInt(Val(Arg(args, 0)))
                    found = _state.Citizens.FirstOrDefault(Function(c) c.Number = wanted)
                Else
                    Dim wanted As String = Arg(args, 0).Trim()
                    found = _state.Citizens.FirstOrDefault(Function(c) String.Equals(c.Name, wanted, StringComparison.OrdinalIgnoreCase))
                End If
                Print(client.Label & " " & op & " " & Arg(args, 0) & If(found Is Nothing, " -> no such citizen", " -> " & found.Name))
                If found Is Nothing Then found = New Citizen With {.Name = "", .Url = ""}
                Put(reply, AWAttribute.CitizenNumber, found.Number)
                Put(reply, AWAttribute.CitizenName, found.Name)
                Put(reply, AWAttribute.CitizenUrl, found.Url)
                Put(reply, AWAttribute.CitizenOnTrial, False)
                If found.Number = 0 Then Return AWResult.CitizenNotFound
                Return AWResult.Success
            Case "UniverseAttributesChange"
                Dim changed As New List(Of String)
                For Each prop As JProperty In a.Properties()
                    Dim name As String = NameOfNumber(CInt(Val(prop.Name)))
                    If name Is Nothing OrElse Not name.StartsWith("Universe") OrElse name = "UniverseTime" Then Continue For
                    Dim value As String = Text(a, CType(CInt(Val(prop.Name)), AWAttribute))
                    If _state.Universe.ContainsKey(name) AndAlso _state.Universe(name) = value Then Continue For
                    _state.Universe(name) = value
                    changed.Add(name & "=" & Quote(value))
                Next
                Print(client.Label & " UniverseAttributesChange " & String.Join(" ", changed))
                _state.Save()
                Dim attrs As New JObject
                PutAll(attrs, _state.Universe)
                For Each c As BotClient In _clients.ToArray()
                    If c.LoggedIn Then c.Send(EventMessage("EventUniverseAttributes", attrs))
                Next
                Return AWResult.Success
            Case "UniverseEjectionNext"
                Return EjectionNext(_state.UniverseEjections, a, reply, 2)
            Case "UniverseEjectionDelete"
                Return EjectionDelete(client, "UniverseEjectionDelete", _state.UniverseEjections, a)
            Case "Listen"
                Print(client.Label & " Listen channels=" & Arg(args, 0) & " (" & CType(CInt(Val(Arg(args, 0))), AW.ChatChannels).ToString() & ")")
                Return AWResult.Success
        End Select

        ' Everything below acts in the world the bot has entered.
        If world Is Nothing Then
            Print(client.Label & " " & op & " refused: not in a world")
            Return AWResult.NotAuthorized
        End If
        Select Case op
            Case "StateChange"
                ' StateChange is only printed here. The bot's position is kept nowhere, and no
                ' avatar event reaches the other bots in the world. The real world server shows
                ' the bot to others in the world at the position it sends.
                Print(client.Label & " StateChange x=" & Number(a, AWAttribute.MyX) & " y=" & Number(a, AWAttribute.MyY) & " z=" & Number(a, AWAttribute.MyZ) & " yaw=" & Number(a, AWAttribute.MyYaw) & " type=" & Number(a, AWAttribute.MyType))
            ' Say, SayChannel and Whisper are only printed; no chat event reaches the other bots
            ' in the world. The real world server delivers such chat to the avatars it addresses.
            Case "Say"
                Print(client.Label & " Say " & Quote(Arg(args, 0)))
            Case "SayChannel"
                Print(client.Label & " SayChannel " & CType(CInt(Val(Arg(args, 0))), AW.ChatChannels).ToString() & " " & Quote(Arg(args, 1)))
            Case "Whisper"
                Print(client.Label & " Whisper to " & Describe(CInt(Val(Arg(args, 0))), world) & " " & Quote(Arg(args, 1)))
            Case "ConsoleMessage"
                Print(client.Label & " ConsoleMessage to " & Describe(CInt(Val(Arg(args, 0))), world) & " rgb=" & Number(a, AWAttribute.ConsoleRed) & "," & Number(a, AWAttribute.ConsoleGreen) & "," & Number(a, AWAttribute.ConsoleBlue) &
                      " bold=" & Flag(a, AWAttribute.ConsoleBold) & " italics=" & Flag(a, AWAttribute.ConsoleItalics) & " " & Quote(Text(a, AWAttribute.ConsoleMessage)))
                ' Bots it targets get it (session 0: every other bot in the world).
                Dim message As New JObject
                For Each attribute As AWAttribute In {AWAttribute.ConsoleMessage, AWAttribute.ConsoleRed, AWAttribute.ConsoleGreen, AWAttribute.ConsoleBlue, AWAttribute.ConsoleBold, AWAttribute.ConsoleItalics}
                    message(Key(attribute)) = a(Key(attribute))
                Next
                Dim session As Integer = CInt(Val(Arg(args, 0)))
                For Each c As BotClient In _clients.ToArray()
                    If c IsNot client AndAlso c.World Is world AndAlso (session = 0 OrElse c.Session = session) Then c.Send(EventMessage("EventConsoleMessage", message))
                Next
            Case "UrlSend"
                ' UrlSend is only printed here. The real world server passes the URL on to the
                ' avatar it names.
                Print(client.Label & " UrlSend to " & Describe(CInt(Val(Arg(args, 0))), world) & " url=" & Quote(Arg(args, 1)) & " target3d=" & Flag(a, AWAttribute.UrlTarget3D))
            Case "Teleport"
                Return Teleport(client, world, CInt(Val(Arg(args, 0))), a)
            Case "Address"
                Dim session As Integer = CInt(Val(Arg(args, 0)))
                Dim p As Person = world.FindPerson(session)
                Print(client.Label & " Address of " & Describe(session, world) & If(p Is Nothing, "", " -> " & p.IP))
                If p Is Nothing Then Return AWResult.NoSuchSession
                Put(reply, AWAttribute.AvatarSession, session)
                Put(reply, AWAttribute.AvatarAddress, WorldFile.AddressFromIP(p.IP))
            Case "WorldEject"
                Return WorldEject(client, world, a)
            Case "WorldAttributesChange"
                Return WorldAttributesChange(client, world, a, reply)
            ' HudCreate and HudDestroy are only printed, and no element is kept. Because of that,
            ' a hudclick typed on standard input is pushed with any id. The real world server
            ' shows the element to the user it names and removes it on HudDestroy.
            Case "HudCreate"
                Print(client.Label & " HudCreate id=" & Number(a, AWAttribute.HudElementId) & " to " & Describe(Number(a, AWAttribute.HudElementSession), world) &
                      " type=" & CType(Number(a, AWAttribute.HudElementType), AW.HudType).ToString() & " origin=" & CType(Number(a, AWAttribute.HudElementOrigin), AW.HudOrigin).ToString() &
                      " x=" & Number(a, AWAttribute.HudElementX) & " y=" & Number(a, AWAttribute.HudElementY) & " z=" & Number(a, AWAttribute.HudElementZ) &
                      " size=" & Number(a, AWAttribute.HudElementSizeX) & "x" & Number(a, AWAttribute.HudElementSizeY) & " flags=" & Number(a, AWAttribute.HudElementFlags) &
                      " color=" & Number(a, AWAttribute.HudElementColor) & " opacity=" & Text(a, AWAttribute.HudElementOpacity) & " text=" & Quote(Text(a, AWAttribute.HudElementText)))
            Case "HudDestroy"
                Print(client.Label & " HudDestroy id=" & Arg(args, 1) & " of " & Describe(CInt(Val(Arg(args, 0))), world))
            Case "Query"
                Return Query(client, world, CInt(Val(Arg(args, 0))), CInt(Val(Arg(args, 1))), CInt(Val(Arg(args, 2))), reply)
            Case "CellNext"
                Return CellNext(client, world, a, reply)
            Case "ObjectAdd", "ObjectLoad"
                Return ObjectAdd(client, world, op, a, reply)
            Case "ObjectDelete"
                Return ObjectDelete(client, world, a, reply)
            Case "ObjectQuery"
                Dim o As WorldObject = FindObject(world, a)
                Print(client.Label & " ObjectQuery id=" & Number(a, AWAttribute.ObjectId) & " number=" & Number(a, AWAttribute.ObjectNumber) & If(o Is Nothing, " -> no such object", " -> " & o.Model))
                If o Is Nothing Then Return AWResult.NoSuchObject
                reply.Merge(ObjectAttrs(o))
            Case "DeleteAllObjects"
                If Not world.IsCaretaker(client.Citizen) Then
                    Print(client.Label & " DeleteAllObjects refused: not a caretaker")
                    Return AWResult.ObjDeleteNoPrivilege
                End If
                Print(client.Label & " DeleteAllObjects (" & world.Objects.Count & " objects)")
                For Each o As WorldObject In world.Objects.ToArray()
                    world.Objects.Remove(o)
                    PushWorld(world, "EventObjectDelete", ObjectAttrs(o), client)
                Next
                _state.Save()
            Case "WorldEjectionNext"
                Return EjectionNext(world.Ejections, a, reply, 1)
            Case "WorldEjectionDelete"
                Return EjectionDelete(client, "WorldEjectionDelete", world.Ejections, a)
            Case Else
                Print(client.Label & " " & op & " (unknown request)")
                Return AWResult.NotAuthorized
        End Select
        Return AWResult.Success
    End Function

    Private Function Login(ByVal client As BotClient, ByVal a As JObject, ByVal reply As JObject) As AWResult
        Dim citizen As Integer = Number(a, AWAttribute.LoginOwner)
        Dim password As String = Text(a, AWAttribute.LoginPrivilegePassword)
        Dim name As String = Text(a, AWAttribute.LoginName)
        Dim rc As AWResult = AWResult.Success
        Dim owner As Citizen = _state.Citizens.FirstOrDefault(Function(c) c.Number = citizen)
        If name.Length < 2 Then
            rc = AWResult.NameTooShort
        ElseIf name.Length > 20 Then
            rc = AWResult.NameTooLong
        ElseIf name.EndsWith(" ") Then
            rc = AWResult.NameEndsWithBlank
        ElseIf name.StartsWith(" ") OrElse name.Contains("  ") Then
            rc = AWResult.NameInvalidBlanks
        ElseIf name.Any(Function(ch) Char.IsControl(ch) OrElse "[]<>|""".Contains(ch)) Then
            rc = AWResult.NameInvalidCharacters
        ElseIf owner Is Nothing Then
            rc = AWResult.CitizenNotFound
        ElseIf owner.PrivilegePassword <> password Then
            rc = AWResult.PasswordInvalid
        End If
        Print("[" & name & "] Login citizen=" & citizen & " app=" & Quote(Text(a, AWAttribute.LoginApplication)) & " -> " & CInt(rc) & " " & rc.ToString())
        If rc <> AWResult.Success Then Return rc
        client.LoggedIn = True
        client.Citizen = citizen
        client.Name = name
        PutAll(reply, _state.Universe)
        Put(reply, AWAttribute.UniverseTime, WorldFile.Now1970())
        Put(reply, AWAttribute.CitizenNumber, owner.Number)
        Put(reply, AWAttribute.CitizenName, owner.Name)
        Dim attrs As New JObject
        PutAll(attrs, _state.Universe)
        _afterReply.Add(EventMessage("EventUniverseAttributes", attrs))
        Return rc
    End Function

    Private Function Enter(ByVal client As BotClient, ByVal worldName As String, ByVal a As JObject, ByVal reply As JObject) As AWResult
        Dim world As World = _state.FindWorld(worldName)
        If world Is Nothing Then
            Print(client.Label & " Enter " & Quote(worldName) & " -> 27 no such world")
            Return AWResult.NoSuchWorld
        End If
        If Not Global.AW.Utility.InRightsList(world.Attribute("WorldBotsRight"), client.Citizen) AndAlso Not world.IsCaretaker(client.Citizen) Then
            Print(client.Label & " Enter " & world.Name & " -> 467 no bot rights for citizen " & client.Citizen)
            Return AWResult.BotRightsMissing
        End If
        If client.Session = 0 Then
            client.Session = _nextSession
            _nextSession += 1
        End If
        client.World = world
        PutWorld(reply, client, world)
        Put(reply, AWAttribute.MySession, client.Session)
        Print(client.Label & " Enter " & world.Name & " global=" & Flag(a, AWAttribute.EnterGlobal) & " (" & world.People.Count & " people present)")
        Dim attrs As New JObject
        PutWorld(attrs, client, world)
        _afterReply.Add(EventMessage("EventWorldAttributes", attrs))
        For Each p As Person In world.People
            _afterReply.Add(EventMessage("EventAvatarAdd", PersonAttrs(p)))
        Next
        Return AWResult.Success
    End Function

    Private Function Teleport(ByVal client As BotClient, ByVal world As World, ByVal session As Integer, ByVal a As JObject) As AWResult
        Dim target As String = Text(a, AWAttribute.TeleportWorld)
        Print(client.Label & " Teleport " & Describe(session, world) & " to x=" & Number(a, AWAttribute.TeleportX) & " y=" & Number(a, AWAttribute.TeleportY) &
              " z=" & Number(a, AWAttribute.TeleportZ) & " yaw=" & Number(a, AWAttribute.TeleportYaw) & " world=" & Quote(target) & " warp=" & Flag(a, AWAttribute.TeleportWarp))
        Dim p As Person = world.FindPerson(session)
        If p Is Nothing Then Return AWResult.NoSuchSession
        ' A teleport that names another world returns Success without moving anyone. The real
        ' world server passes every teleport on to the user's browser.
        If target <> "" AndAlso Not String.Equals(target, world.Name, StringComparison.OrdinalIgnoreCase) Then Return AWResult.Success
        p.X = Number(a, AWAttribute.TeleportX)
        p.Y = Number(a, AWAttribute.TeleportY)
        p.Z = Number(a, AWAttribute.TeleportZ)
        p.Yaw = Number(a, AWAttribute.TeleportYaw)
        PushWorld(world, "EventAvatarChange", PersonAttrs(p))
        _state.Save()
        Return AWResult.Success
    End Function

    Private Function WorldEject(ByVal client As BotClient, ByVal world As World, ByVal a As JObject) As AWResult
        Dim session As Integer = Number(a, AWAttribute.EjectSession)
        Dim duration As Integer = Number(a, AWAttribute.EjectDuration)
        Print(client.Label & " WorldEject " & Describe(session, world) & " for " & duration & " s")
        If Not world.IsCaretaker(client.Citizen) AndAlso Not Global.AW.Utility.InRightsList(world.Attribute("WorldEjectRight"), client.Citizen) Then Return AWResult.NotAuthorized
        Dim p As Person = world.FindPerson(session)
        If p Is Nothing Then Return AWResult.NoSuchSession
        Dim now As Integer = WorldFile.Now1970()
        world.Ejections.RemoveAll(Function(e) e.IP = p.IP)
        world.Ejections.Add(New Ejection With {.IP = p.IP, .Creation = now, .Expiration = now + duration, .Comment = "ejected " & p.Name & " by " & client.Name})
        world.People.Remove(p)
        Dim attrs As JObject = PersonAttrs(p)
        Put(attrs, AWAttribute.EjectDuration, duration)
        PushWorld(world, "EventAvatarDelete", attrs, client)
        _afterReply.Add(EventMessage("EventAvatarDelete", attrs))
        _state.Save()
        Return AWResult.Success
    End Function

    Private Function WorldAttributesChange(ByVal client As BotClient, ByVal world As World, ByVal a As JObject, ByVal reply As JObject) As AWResult
        If Not world.IsCaretaker(client.Citizen) Then
            Print(client.Label & " WorldAttributesChange refused: not a caretaker")
            Return AWResult.NotAuthorized
        End If
        Dim skip As String() = {"WorldName", "WorldCaretakerCapability", "WorldEjectCapability", "WorldObjectCount", "WorldListName", "WorldListStatus", "WorldListRating", "WorldListUsers", "WorldListMore"}
        Dim changed As New List(Of String)
        For Each prop As JProperty In a.Properties()
            Dim name As String = NameOfNumber(CInt(Val(prop.Name)))
            If name Is Nothing OrElse Not name.StartsWith("World") OrElse skip.Contains(name) Then Continue For
            Dim value As String = Text(a, CType(CInt(Val(prop.Name)), AWAttribute))
            If world.Attribute(name) = value Then Continue For
            world.Attributes(name) = value
            changed.Add(name & "=" & Quote(value))
        Next
        Print(client.Label & " WorldAttributesChange " & world.Name & " " & String.Join(" ", changed))
        _state.Save()
        For Each c As BotClient In _clients.ToArray()
            If c.World Is world Then
                Dim attrs As New JObject
                PutWorld(attrs, c, world)
                If c Is client Then _afterReply.Add(EventMessage("EventWorldAttributes", attrs)) Else c.Send(EventMessage("EventWorldAttributes", attrs))
            End If
        Next
        Return AWResult.Success
    End Function

    Private Function Query(ByVal client As BotClient, ByVal world As World, ByVal sectorX As Integer, ByVal sectorZ As Integer, ByVal size As Integer, ByVal reply As JObject) As AWResult
        Dim half As Integer = size \ 2
        Dim found = world.Objects.Where(Function(o) Math.Abs(AW.Utility.SectorFromCell(o.CellX) - sectorX) <= half AndAlso Math.Abs(AW.Utility.SectorFromCell(o.CellZ) - sectorZ) <= half).ToList()
        Print(client.Label & " Query " & size & "x" & size & " around sector (" & sectorX & "," & sectorZ & ") -> " & found.Count & " objects")
        For Each cell In found.GroupBy(Function(o) New With {Key .X = o.CellX, Key .Z = o.CellZ})
            Dim begin As New JObject
            Put(begin, AWAttribute.CellX, cell.Key.X)
            Put(begin, AWAttribute.CellZ, cell.Key.Z)
            ' Every cell goes out with sequence 1. The real world server gives each cell its own
            ' sequence number, which the bot can pass back on later queries.
            Put(begin, AWAttribute.CellSequence, 1)
            client.Send(EventMessage("EventCellBegin", begin))
            For Each o As WorldObject In cell
                client.Send(EventMessage("EventCellObject", ObjectAttrs(o)))
            Next
        Next
        Put(reply, AWAttribute.QueryComplete, True)
        Return AWResult.Success
    End Function

    Private Function CellNext(ByVal client As BotClient, ByVal world As World, ByVal a As JObject, ByVal reply As JObject) As AWResult
        Dim cells = world.Objects.Select(Function(o) New With {Key .X = o.CellX, Key .Z = o.CellZ}).Distinct().OrderBy(Function(c) c.Z).ThenBy(Function(c) c.X).ToList()
        Dim index As Integer = Number(a, AWAttribute.CellIterator)
        If index < 0 OrElse index >= cells.Count Then
            Put(reply, AWAttribute.CellIterator, -1)
            Print(client.Label & " CellNext " & index & " -> end")
            Return AWResult.Success
        End If
        Dim cell = cells(index)
        Dim inCell = world.Objects.Where(Function(o) o.CellX = cell.X AndAlso o.CellZ = cell.Z).ToList()
        For Each o As WorldObject In inCell
            client.Send(EventMessage("EventCellObject", ObjectAttrs(o)))
        Next
        Put(reply, AWAttribute.CellX, cell.X)
        Put(reply, AWAttribute.CellZ, cell.Z)
        Put(reply, AWAttribute.CellIterator, If(index + 1 < cells.Count, index + 1, -1))
        Print(client.Label & " CellNext " & index & " -> cell (" & cell.X & "," & cell.Z & "), " & inCell.Count & " objects")
        Return AWResult.Success
    End Function

    Private Function FindObject(ByVal world As World, ByVal a As JObject) As WorldObject
        Dim id As Integer = Number(a, AWAttribute.ObjectId)
        Dim objectNumber As Integer = Number(a, AWAttribute.ObjectNumber)
        If objectNumber <> 0 Then Return world.Objects.FirstOrDefault(Function(o) o.Number = objectNumber)
        If id <> 0 Then Return world.Objects.FirstOrDefault(Function(o) o.Number = id)
        Dim x As Integer = Number(a, AWAttribute.ObjectX)
        Dim z As Integer = Number(a, AWAttribute.ObjectZ)
        Return world.Objects.FirstOrDefault(Function(o) o.X = x AndAlso o.Z = z)
    End Function

    Private Function ObjectAdd(ByVal client As BotClient, ByVal world As World, ByVal op As String, ByVal a As JObject, ByVal reply As JObject) As AWResult
        Dim o As New WorldObject With {
            .Number = If(world.Objects.Count = 0, 1, world.Objects.Max(Function(x) x.Number) + 1),
            .Owner = If(op = "ObjectLoad", Number(a, AWAttribute.ObjectOwner), client.Citizen),
            .BuildTime = If(op = "ObjectLoad", Number(a, AWAttribute.ObjectBuildTimestamp), WorldFile.Now1970()),
            .X = Number(a, AWAttribute.ObjectX), .Y = Number(a, AWAttribute.ObjectY), .Z = Number(a, AWAttribute.ObjectZ),
            .Yaw = Number(a, AWAttribute.ObjectYaw), .Tilt = Number(a, AWAttribute.ObjectTilt), .Roll = Number(a, AWAttribute.ObjectRoll),
            .Type = Number(a, AWAttribute.ObjectType), .Model = Text(a, AWAttribute.ObjectModel), .Description = Text(a, AWAttribute.ObjectDescription),
            .Action = Text(a, AWAttribute.ObjectAction), .Data = Text(a, AWAttribute.ObjectData)}
        Dim allowed As Boolean = world.IsCaretaker(client.Citizen) OrElse Global.AW.Utility.InRightsList(world.Attribute("WorldBuildRight"), client.Citizen)
        Print(client.Label & " " & op & " model=" & Quote(o.Model) & " at x=" & o.X & " y=" & o.Y & " z=" & o.Z & " yaw=" & o.Yaw & " owner=" & o.Owner &
              " description=" & Quote(o.Description) & " action=" & Quote(o.Action) & If(allowed, " -> object " & o.Number, " -> refused: no build right"))
        If Not allowed Then Return AWResult.NotAuthorized
        world.Objects.Add(o)
        reply.Merge(ObjectAttrs(o))
        PushWorld(world, "EventObjectAdd", ObjectAttrs(o), client)
        _state.Save()
        Return AWResult.Success
    End Function

    Private Function ObjectDelete(ByVal client As BotClient, ByVal world As World, ByVal a As JObject, ByVal reply As JObject) As AWResult
        Dim o As WorldObject = FindObject(world, a)
        If o Is Nothing Then
            Print(client.Label & " ObjectDelete number=" & Number(a, AWAttribute.ObjectNumber) & " -> no such object")
            Return AWResult.NoSuchObject
        End If
        Dim allowed As Boolean = o.Owner = client.Citizen OrElse world.IsCaretaker(client.Citizen) OrElse Global.AW.Utility.InRightsList(world.Attribute("WorldEminentDomainRight"), client.Citizen)
        Print(client.Label & " ObjectDelete object " & o.Number & " model=" & Quote(o.Model) & " owner=" & o.Owner & If(allowed, "", " -> refused: not the owner"))
        If Not allowed Then Return AWResult.NotAuthorized
        world.Objects.Remove(o)
        PushWorld(world, "EventObjectDelete", ObjectAttrs(o), client)
        _state.Save()
        Return AWResult.Success
    End Function

    Private Function EjectionNext(ByVal list As List(Of Ejection), ByVal a As JObject, ByVal reply As JObject, ByVal type As Integer) As AWResult
        Dim now As Integer = WorldFile.Now1970()
        list.RemoveAll(Function(e) e.Expiration <> 0 AndAlso e.Expiration < now)
        Dim after As UInteger = CUInt(BitConverter.ToUInt32(BitConverter.GetBytes(Number(a, AWAttribute.EjectionAddress)), 0))
        Dim nextOne As Ejection = list.Where(Function(e) BitConverter.ToUInt32(BitConverter.GetBytes(e.Address), 0) > after).
            OrderBy(Function(e) BitConverter.ToUInt32(BitConverter.GetBytes(e.Address), 0)).FirstOrDefault()
        If nextOne Is Nothing Then Return AWResult.NoSuchEjection
        reply.Merge(EjectionAttrs(nextOne, type))
        Return AWResult.Success
    End Function

    Private Function EjectionDelete(ByVal client As BotClient, ByVal op As String, ByVal list As List(Of Ejection), ByVal a As JObject) As AWResult
        Dim address As Integer = Number(a, AWAttribute.EjectionAddress)
        Dim found As Ejection = list.FirstOrDefault(Function(e) e.Address = address)
        Print(client.Label & " " & op & " " & If(found Is Nothing, "address " & address & " -> no such ejection", found.IP))
        If found Is Nothing Then Return AWResult.NoSuchEjection
        list.Remove(found)
        _state.Save()
        Return AWResult.Success
    End Function

#End Region

#Region "Standard input: the people act"

    ''' <summary>Splits a command line into words; "double quotes" keep blanks in a word.</summary>
    Private Function Words(ByVal line As String) As List(Of String)
        Dim result As New List(Of String)
        Dim current As New StringBuilder
        Dim quoted As Boolean = False
        Dim started As Boolean = False
        For Each ch As Char In line
            If ch = """"c Then
                quoted = Not quoted
                started = True
            ElseIf ch = " "c AndAlso Not quoted Then
                If started Then result.Add(current.ToString())
                current.Clear()
                started = False
            Else
                current.Append(ch)
                started = True
            End If
        Next
        If started Then result.Add(current.ToString())
        Return result
    End Function

    Private Function FindPerson(ByVal name As String, ByRef world As World) As Person
        For Each w As World In _state.Worlds
            Dim p As Person = w.People.FirstOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
            If p IsNot Nothing Then
                world = w
                Return p
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>Rest of the line after the first n words (the chat text).</summary>
    Private Function Rest(ByVal line As String, ByVal words As List(Of String), ByVal n As Integer) As String
        Dim position As Integer = 0
        For i As Integer = 0 To n - 1
            Dim token As String = words(i)
            Dim found As Integer = line.IndexOf(token, position, StringComparison.Ordinal)
            If found < 0 Then found = line.IndexOf("""" & token & """", position, StringComparison.Ordinal)
            position = If(found < 0, position, found + token.Length + If(line.Length > found + token.Length AndAlso line(found + token.Length) = """"c, 1, 0))
        Next
        Return line.Substring(Math.Min(position, line.Length)).Trim()
    End Function

    Private Sub Help()
        Print("commands (names with blanks in ""double quotes""):")
        Print("  arrive NAME [citizen=N] [privilege=N] [x=N] [y=N] [z=N] [yaw=N] [ip=A.B.C.D] [world=W]")
        Print("  leave NAME | move NAME X Y Z [YAW] | say NAME TEXT | whisper NAME TEXT")
        Print("  click NAME [TARGET]   (TARGET: a person or bot name; default the first bot)")
        Print("  hudclick NAME ID      (ID: the HUD element id the bot created)")
        Print("  list | help | quit")
    End Sub

    ''' <summary>Runs one line typed on standard input. Returns False to stop the server.</summary>
    Private Function Command(ByVal line As String) As Boolean
        If line = "" Then Return True
        Dim w As List(Of String) = Words(line)
        Dim verb As String = w(0).ToLower()
        Select Case verb
            Case "quit", "exit"
                Return False
            Case "help", "?"
                Help()
            Case "list"
                For Each world As World In _state.Worlds
                    Print("world " & world.Name & ": " & world.People.Count & " people, " & world.Objects.Count & " objects, " & world.Ejections.Count & " ejections")
                    For Each p As Person In world.People
                        Print("  " & p.Name & " session=" & p.Session & " citizen=" & p.Citizen & " at " & p.X & " " & p.Y & " " & p.Z & " " & p.Yaw & " ip=" & p.IP)
                    Next
                    For Each c As BotClient In _clients.Where(Function(x) x.World Is world)
                        Print("  bot " & c.Name & " session=" & c.Session & " citizen=" & c.Citizen)
                    Next
                Next
            Case "arrive"
                If w.Count < 2 Then Help() : Return True
                Dim options As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each word As String In w.Skip(2)
                    Dim equals As Integer = word.IndexOf("="c)
                    If equals > 0 Then options(word.Substring(0, equals)) = word.Substring(equals + 1)
                Next
                Dim getOption As Func(Of String, String, String) = Function(k, d) If(options.ContainsKey(k), options(k), d)
                Dim defaultWorld As World = If(_clients.FirstOrDefault(Function(c) c.World IsNot Nothing)?.World, _state.Worlds.FirstOrDefault())
                Dim world As World = If(options.ContainsKey("world"), _state.FindWorld(options("world")), defaultWorld)
                If world Is Nothing Then Print("no such world") : Return True
                Dim existing As World = Nothing
                If FindPerson(w(1), existing) IsNot Nothing Then Print(w(1) & " is already in " & existing.Name) : Return True
                Dim citizen As Integer = CInt(Val(getOption("citizen", "0")))
                Dim p As New Person With {.Name = w(1), .Citizen = citizen, .Privilege = CInt(Val(getOption("privilege", citizen.ToString()))),
                    .Session = _nextSession, .X = CInt(Val(getOption("x", "0"))), .Y = CInt(Val(getOption("y", "0"))), .Z = CInt(Val(getOption("z", "0"))),
                    .Yaw = CInt(Val(getOption("yaw", "0"))), .IP = getOption("ip", "10.0.0." & (_nextSession Mod 250 + 1))}
                Dim ejected As Ejection = world.Ejections.FirstOrDefault(Function(e) e.IP = p.IP AndAlso (e.Expiration = 0 OrElse e.Expiration >= WorldFile.Now1970()))
                If ejected IsNot Nothing Then Print(p.Name & " (" & p.IP & ") is ejected from " & world.Name & " until " & ejected.Expiration) : Return True
                _nextSession += 1
                world.People.Add(p)
                PushWorld(world, "EventAvatarAdd", PersonAttrs(p))
                Print(p.Name & " arrives in " & world.Name & " (session " & p.Session & ", citizen " & p.Citizen & ", ip " & p.IP & ")")
                _state.Save()
            Case "leave"
                Dim world As World = Nothing
                Dim p As Person = If(w.Count > 1, FindPerson(w(1), world), Nothing)
                If p Is Nothing Then Print("nobody of that name") : Return True
                world.People.Remove(p)
                PushWorld(world, "EventAvatarDelete", PersonAttrs(p))
                Print(p.Name & " leaves " & world.Name)
                _state.Save()
            Case "move"
                Dim world As World = Nothing
                Dim p As Person = If(w.Count >= 5, FindPerson(w(1), world), Nothing)
                If p Is Nothing Then Print("usage: move NAME X Y Z [YAW]") : Return True
                p.X = CInt(Val(w(2))) : p.Y = CInt(Val(w(3))) : p.Z = CInt(Val(w(4)))
                If w.Count > 5 Then p.Yaw = CInt(Val(w(5)))
                PushWorld(world, "EventAvatarChange", PersonAttrs(p))
                Print(p.Name & " moves to " & p.X & " " & p.Y & " " & p.Z & " " & p.Yaw)
                _state.Save()
            Case "say", "whisper"
                Dim world As World = Nothing
                Dim p As Person = If(w.Count >= 3, FindPerson(w(1), world), Nothing)
                If p Is Nothing Then Print("usage: " & verb & " NAME TEXT (NAME must be present)") : Return True
                Dim attrs As JObject = PersonAttrs(p)
                Put(attrs, AWAttribute.ChatMessage, Rest(line, w, 2))
                Put(attrs, AWAttribute.ChatType, If(verb = "whisper", 2, 0))
                Put(attrs, AWAttribute.ChatChannel, 0)
                PushWorld(world, "EventChat", attrs)
                Print(p.Name & If(verb = "whisper", " whispers to the bot: ", " says: ") & Rest(line, w, 2))
            Case "click"
                Dim world As World = Nothing
                Dim p As Person = If(w.Count >= 2, FindPerson(w(1), world), Nothing)
                If p Is Nothing Then Print("usage: click NAME [TARGET]") : Return True
                Dim attrs As JObject = PersonAttrs(p)
                Dim targetWorld As World = Nothing
                Dim target As Person = If(w.Count >= 3, FindPerson(w(2), targetWorld), Nothing)
                Dim bot As BotClient = _clients.FirstOrDefault(Function(c) c.World Is world AndAlso (w.Count < 3 OrElse String.Equals(c.Name, w(2), StringComparison.OrdinalIgnoreCase)))
                If target IsNot Nothing Then
                    Put(attrs, AWAttribute.ClickedSession, target.Session)
                    Put(attrs, AWAttribute.ClickedName, target.Name)
                ElseIf bot IsNot Nothing Then
                    Put(attrs, AWAttribute.ClickedSession, bot.Session)
                    Put(attrs, AWAttribute.ClickedName, bot.Name)
                End If
                PushWorld(world, "EventAvatarClick", attrs)
                Print(p.Name & " clicks " & Text(attrs, AWAttribute.ClickedName))
            Case "hudclick"
                Dim world As World = Nothing
                Dim p As Person = If(w.Count >= 3, FindPerson(w(1), world), Nothing)
                If p Is Nothing Then Print("usage: hudclick NAME ID") : Return True
                Dim attrs As JObject = PersonAttrs(p)
                Put(attrs, AWAttribute.HudElementSession, p.Session)
                Put(attrs, AWAttribute.HudElementId, CInt(Val(w(2))))
                PushWorld(world, "EventHudClick", attrs)
                Print(p.Name & " clicks HUD element " & w(2))
            Case Else
                Print("unknown command; type help")
        End Select
        Return True
    End Function

#End Region

End Module
