' Stands in for AW.Instance of the AW SDK wrapper (a bot's connection to a universe and world),
' written from the callers in src/. It talks to the server stand-in (stubs/AWServer) over TCP:
' one JSON object per line, UTF-8.
'   request: {"id":N,"op":"<method name>","args":[...],"attrs":{"<attribute number>":value,...}}
'   reply:   {"re":N,"rc":<Result>,"attrs":{...}}
'   push:    {"event":"EventAvatarAdd","attrs":{...}} or {"callback":"CallbackCellResult","rc":0,"attrs":{...}}
' Pushes are queued and raised on the caller's thread inside Utility.Wait, with their attributes
' set on the instance first; a call returns only after those that came before its reply were raised.
Imports System.Collections.Concurrent
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Namespace AW

    Public Class Instance
        Implements IInstance

        ' How long a call waits for the server's reply.
        Private Const ReplyTimeoutMs As Integer = 15000

        ' What all instances were pushed, in arrival order, waiting for Utility.Wait.
        Private Shared ReadOnly _pushes As New ConcurrentQueue(Of KeyValuePair(Of Instance, JObject))
        Private Shared ReadOnly _pushArrived As New AutoResetEvent(False)
        Private Shared _dispatching As Boolean

        Private ReadOnly _host As String
        Private ReadOnly _port As Integer
        Private ReadOnly _store As New Dictionary(Of Integer, Object)
        Private ReadOnly _attributes As InstanceAttributes
        Private ReadOnly _replyLock As New Object
        Private ReadOnly _replies As New Dictionary(Of Integer, JObject)
        Private _client As TcpClient
        Private _writer As StreamWriter
        Private _reader As Thread
        Private _nextId As Integer
        Private _disposed As Boolean

        Public Event EventAvatarAdd As InstanceEventHandler
        Public Event EventAvatarDelete As InstanceEventHandler
        Public Event EventAvatarChange As InstanceEventHandler
        Public Event EventAvatarClick As InstanceEventHandler
        Public Event EventChat As InstanceEventHandler
        Public Event EventConsoleMessage As InstanceEventHandler
        Public Event EventUniverseAttributes As InstanceEventHandler
        Public Event EventWorldAttributes As InstanceEventHandler
        Public Event EventUniverseDisconnect As InstanceEventHandler
        Public Event EventWorldDisconnect As InstanceEventHandler
        Public Event EventWorldInfo As InstanceEventHandler
        Public Event EventHudClick As InstanceEventHandler
        Public Event EventCellBegin As InstanceEventHandler
        Public Event EventCellObject As InstanceEventHandler
        Public Event EventObjectAdd As InstanceEventHandler
        Public Event EventObjectDelete As InstanceEventHandler

        Public Event CallbackLogin As InstanceCallbackHandler
        Public Event CallbackAddress As InstanceCallbackHandler
        Public Event CallbackHudResult As InstanceCallbackHandler
        Public Event CallbackCellResult As InstanceCallbackHandler

        ''' <summary>Nothing is connected until Login.</summary>
        Public Sub New(ByVal host As String, ByVal port As Integer)
            _host = host
            _port = port
            _attributes = New InstanceAttributes(Me)
        End Sub

        Public ReadOnly Property Attributes As InstanceAttributes Implements IInstance.Attributes
            Get
                Return _attributes
            End Get
        End Property

#Region "Attribute store"

        Private Function Stored(ByVal attribute As Global.AW.Attributes) As Object
            SyncLock _store
                Dim value As Object = Nothing
                _store.TryGetValue(CInt(attribute), value)
                Return value
            End SyncLock
        End Function

        Private Sub Store(ByVal attribute As Global.AW.Attributes, ByVal value As Object)
            SyncLock _store
                _store(CInt(attribute)) = value
            End SyncLock
        End Sub

        Public Function GetInt(ByVal attribute As Global.AW.Attributes) As Integer Implements IInstance.GetInt
            Dim value As Object = Stored(attribute)
            If value Is Nothing Then Return 0
            If TypeOf value Is Boolean Then Return If(CBool(value), 1, 0)
            Dim number As Double
            If Double.TryParse(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, number) Then
                Return CInt(Math.Round(number))
            End If
            Return 0
        End Function

        Public Sub SetInt(ByVal attribute As Global.AW.Attributes, ByVal value As Integer) Implements IInstance.SetInt
            Store(attribute, value)
        End Sub

        Public Function GetString(ByVal attribute As Global.AW.Attributes) As String Implements IInstance.GetString
            Dim value As Object = Stored(attribute)
            If value Is Nothing Then Return ""
            If TypeOf value Is Byte() Then Return Convert.ToBase64String(DirectCast(value, Byte()))
            Return Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Sub SetString(ByVal attribute As Global.AW.Attributes, ByVal value As String) Implements IInstance.SetString
            Store(attribute, If(value, ""))
        End Sub

        Public Function GetBool(ByVal attribute As Global.AW.Attributes) As Boolean Implements IInstance.GetBool
            Dim value As Object = Stored(attribute)
            If value Is Nothing Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            If TypeOf value Is String Then
                Dim text As String = CStr(value).Trim()
                If text.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
                If text.Equals("false", StringComparison.OrdinalIgnoreCase) OrElse text = "" Then Return False
            End If
            Return GetInt(attribute) <> 0
        End Function

        Public Sub SetBool(ByVal attribute As Global.AW.Attributes, ByVal value As Boolean) Implements IInstance.SetBool
            Store(attribute, value)
        End Sub

        Friend Function GetFloat(ByVal attribute As Global.AW.Attributes) As Single
            Dim value As Object = Stored(attribute)
            If value Is Nothing Then Return 0
            Dim number As Double
            If Double.TryParse(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, number) Then
                Return CSng(number)
            End If
            Return 0
        End Function

        Public Sub SetFloat(ByVal attribute As Global.AW.Attributes, ByVal value As Single) Implements IInstance.SetFloat
            Store(attribute, value)
        End Sub

        ''' <summary>Byte() values travel as Base64 text.</summary>
        Friend Function GetBytes(ByVal attribute As Global.AW.Attributes) As Byte()
            Dim value As Object = Stored(attribute)
            If value Is Nothing Then Return New Byte() {}
            If TypeOf value Is Byte() Then Return DirectCast(value, Byte())
            Try
                Return Convert.FromBase64String(CStr(value))
            Catch ex As FormatException
                Return Encoding.UTF8.GetBytes(CStr(value))
            End Try
        End Function

        Friend Sub SetBytes(ByVal attribute As Global.AW.Attributes, ByVal value As Byte())
            Store(attribute, If(value, New Byte() {}))
        End Sub

        Private Function StoreToJson() As JObject
            Dim result As New JObject
            SyncLock _store
                For Each pair In _store
                    If TypeOf pair.Value Is Byte() Then
                        result(pair.Key.ToString()) = Convert.ToBase64String(DirectCast(pair.Value, Byte()))
                    Else
                        result(pair.Key.ToString()) = JToken.FromObject(If(pair.Value, ""))
                    End If
                Next
            End SyncLock
            Return result
        End Function

        Private Sub ApplyAttributes(ByVal attrs As JObject)
            If attrs Is Nothing Then Return
            SyncLock _store
                For Each prop As JProperty In attrs.Properties()
                    Dim key As Integer
                    If Not Integer.TryParse(prop.Name, key) Then Continue For
                    Dim token As JToken = prop.Value
                    Select Case token.Type
                        Case JTokenType.Integer
                            _store(key) = CInt(token.Value(Of Long)())
                        Case JTokenType.Float
                            _store(key) = CSng(token.Value(Of Double)())
                        Case JTokenType.Boolean
                            _store(key) = token.Value(Of Boolean)()
                        Case JTokenType.Null
                            _store.Remove(key)
                        Case Else
                            _store(key) = token.ToString()
                    End Select
                Next
            End SyncLock
        End Sub

#End Region

#Region "Connection"

        Private ReadOnly Property Connected As Boolean
            Get
                Return _client IsNot Nothing AndAlso _writer IsNot Nothing
            End Get
        End Property

        Private Sub Connect()
            Try
                _client = New TcpClient()
                _client.Connect(_host, _port)
            Catch ex As SocketException
                _client = Nothing
                Throw New InstanceCreationFailedException(Result.ConnectionDown, "Could not connect to " & _host & ":" & _port & " (" & ex.Message & ")")
            End Try
            Dim stream As NetworkStream = _client.GetStream()
            _writer = New StreamWriter(stream, New UTF8Encoding(False))
            _writer.AutoFlush = True
            _writer.NewLine = vbLf
            Dim lineReader As New StreamReader(stream, New UTF8Encoding(False))
            _reader = New Thread(Sub() ReadLoop(lineReader))
            _reader.IsBackground = True
            _reader.Start()
        End Sub

        ''' <summary>Reads the server's lines: replies wake the waiting call, pushes are queued.</summary>
        Private Sub ReadLoop(ByVal lineReader As StreamReader)
            Try
                Do
                    Dim line As String = lineReader.ReadLine()
                    If line Is Nothing Then Exit Do
                    If line.Trim() = "" Then Continue Do
                    Dim message As JObject = JObject.Parse(line)
                    If message("re") IsNot Nothing Then
                        ' The pushes queued so far came before this reply: the call raises them.
                        message("queued") = _pushes.Count
                        SyncLock _replyLock
                            _replies(message.Value(Of Integer)("re")) = message
                            Monitor.PulseAll(_replyLock)
                        End SyncLock
                    Else
                        _pushes.Enqueue(New KeyValuePair(Of Instance, JObject)(Me, message))
                        _pushArrived.Set()
                    End If
                Loop
            Catch ex As Exception
            End Try
            Dim lost As Boolean = Not _disposed
            CloseConnection()
            SyncLock _replyLock
                Monitor.PulseAll(_replyLock)
            End SyncLock
            If lost Then
                Dim disconnect As New JObject
                disconnect("event") = "EventUniverseDisconnect"
                Dim attrs As New JObject
                attrs(CInt(Global.AW.Attributes.DisconnectReason).ToString()) = CInt(Result.ConnectionDown)
                disconnect("attrs") = attrs
                _pushes.Enqueue(New KeyValuePair(Of Instance, JObject)(Me, disconnect))
                _pushArrived.Set()
            End If
        End Sub

        Private Sub CloseConnection()
            Try
                If _client IsNot Nothing Then _client.Close()
            Catch ex As Exception
            End Try
            _writer = Nothing
            _client = Nothing
        End Sub

        ''' <summary>
        ''' Sends a request with the whole attribute store and waits for the reply, whose attributes
        ''' are set on the instance. Returns the reply (Nothing when the connection is down or the
        ''' server did not answer in time).
        ''' </summary>
        Private Function Request(ByVal op As String, ByVal args As Object(), ByRef rc As Result) As JObject
            If Not Connected Then
                rc = Result.ConnectionDown
                Return Nothing
            End If
            Dim id As Integer = Interlocked.Increment(_nextId)
            Dim message As New JObject
            message("id") = id
            message("op") = op
            Dim argArray As New JArray
            For Each arg As Object In args
                argArray.Add(If(arg Is Nothing, JValue.CreateNull(), JToken.FromObject(arg)))
            Next
            message("args") = argArray
            message("attrs") = StoreToJson()
            Try
                _writer.WriteLine(message.ToString(Formatting.None))
            Catch ex As Exception
                CloseConnection()
                rc = Result.ConnectionDown
                Return Nothing
            End Try
            Dim reply As JObject = Nothing
            Dim deadline As DateTime = DateTime.UtcNow.AddMilliseconds(ReplyTimeoutMs)
            SyncLock _replyLock
                Do Until _replies.TryGetValue(id, reply)
                    If Not Connected Then
                        rc = Result.ConnectionDown
                        Return Nothing
                    End If
                    Dim left As Integer = CInt((deadline - DateTime.UtcNow).TotalMilliseconds)
                    If left <= 0 Then
                        rc = Result.Timeout
                        Return Nothing
                    End If
                    Monitor.Wait(_replyLock, left)
                Loop
                _replies.Remove(id)
            End SyncLock
            rc = CType(reply.Value(Of Integer)("rc"), Result)
            DispatchPending(reply.Value(Of Integer)("queued"))
            ApplyAttributes(TryCast(reply("attrs"), JObject))
            Return reply
        End Function

        ''' <summary>A call without a callback: the server's result.</summary>
        Private Function [Call](ByVal op As String, ByVal ParamArray args As Object()) As Result
            Dim rc As Result
            Request(op, args, rc)
            Return rc
        End Function

        ''' <summary>
        ''' A call that has a callback. With a handler attached the call returns Success and the
        ''' server's result comes through the callback inside Utility.Wait; without one the call
        ''' returns the server's result.
        ''' </summary>
        Private Function CallWithCallback(ByVal callbackName As String, ByVal handlerAttached As Boolean, ByVal op As String, ByVal ParamArray args As Object()) As Result
            Dim rc As Result
            Dim reply As JObject = Request(op, args, rc)
            If Not handlerAttached Then Return rc
            Dim callback As New JObject
            callback("callback") = callbackName
            callback("rc") = CInt(rc)
            If reply IsNot Nothing AndAlso reply("attrs") IsNot Nothing Then callback("attrs") = reply("attrs")
            _pushes.Enqueue(New KeyValuePair(Of Instance, JObject)(Me, callback))
            _pushArrived.Set()
            Return Result.Success
        End Function

#End Region

#Region "Dispatch (Utility.Wait)"

        ''' <summary>Raises what is queued (at most count items). Returns whether anything was raised.</summary>
        Friend Shared Function DispatchPending(Optional ByVal count As Integer = Integer.MaxValue) As Boolean
            If _dispatching Then Return False
            Dim raised As Boolean = False
            _dispatching = True
            Try
                Dim item As KeyValuePair(Of Instance, JObject)
                Do While count > 0 AndAlso _pushes.TryDequeue(item)
                    count -= 1
                    raised = True
                    If item.Key._disposed Then Continue Do
                    item.Key.Raise(item.Value)
                Loop
            Finally
                _dispatching = False
            End Try
            Return raised
        End Function

        Friend Shared Sub WaitForPush(ByVal ms As Integer)
            If _dispatching OrElse _pushes.IsEmpty Then _pushArrived.WaitOne(ms)
        End Sub

        Private Sub Raise(ByVal message As JObject)
            ApplyAttributes(TryCast(message("attrs"), JObject))
            If message("callback") IsNot Nothing Then
                Dim rc As Result = CType(message.Value(Of Integer)("rc"), Result)
                Select Case message.Value(Of String)("callback")
                    Case "CallbackLogin" : RaiseEvent CallbackLogin(Me, rc)
                    Case "CallbackAddress" : RaiseEvent CallbackAddress(Me, rc)
                    Case "CallbackHudResult" : RaiseEvent CallbackHudResult(Me, rc)
                    Case "CallbackCellResult" : RaiseEvent CallbackCellResult(Me, rc)
                End Select
                Return
            End If
            Select Case message.Value(Of String)("event")
                Case "EventAvatarAdd" : RaiseEvent EventAvatarAdd(Me)
                Case "EventAvatarDelete" : RaiseEvent EventAvatarDelete(Me)
                Case "EventAvatarChange" : RaiseEvent EventAvatarChange(Me)
                Case "EventAvatarClick" : RaiseEvent EventAvatarClick(Me)
                Case "EventChat" : RaiseEvent EventChat(Me)
                Case "EventConsoleMessage" : RaiseEvent EventConsoleMessage(Me)
                Case "EventUniverseAttributes" : RaiseEvent EventUniverseAttributes(Me)
                Case "EventWorldAttributes" : RaiseEvent EventWorldAttributes(Me)
                Case "EventUniverseDisconnect" : RaiseEvent EventUniverseDisconnect(Me)
                Case "EventWorldDisconnect" : RaiseEvent EventWorldDisconnect(Me)
                Case "EventWorldInfo" : RaiseEvent EventWorldInfo(Me)
                Case "EventHudClick" : RaiseEvent EventHudClick(Me)
                Case "EventCellBegin" : RaiseEvent EventCellBegin(Me)
                Case "EventCellObject" : RaiseEvent EventCellObject(Me)
                Case "EventObjectAdd" : RaiseEvent EventObjectAdd(Me)
                Case "EventObjectDelete" : RaiseEvent EventObjectDelete(Me)
            End Select
        End Sub

#End Region

#Region "Calls"

        ''' <summary>Connects to the server and logs in (LoginOwner, LoginPrivilegePassword, LoginName).</summary>
        Public Function Login() As Result Implements IInstance.Login
            If Not Connected Then Connect()
            Return CallWithCallback("CallbackLogin", CallbackLoginEvent IsNot Nothing, "Login")
        End Function

        Public Function Enter(ByVal world As String) As Result Implements IInstance.Enter
            Return [Call]("Enter", world)
        End Function

        Public Function StateChange() As Result Implements IInstance.StateChange
            Return [Call]("StateChange")
        End Function

        Public Function Say(ByVal message As String) As Result Implements IInstance.Say
            Return [Call]("Say", message)
        End Function

        Public Function SayChannel(ByVal channel As ChatChannels, ByVal message As String) As Result Implements IInstance.SayChannel
            Return [Call]("SayChannel", CInt(channel), message)
        End Function

        Public Function Whisper(ByVal session As Integer, ByVal message As String) As Result Implements IInstance.Whisper
            Return [Call]("Whisper", session, message)
        End Function

        ''' <summary>A console message to everyone in the world.</summary>
        Public Function ConsoleMessage() As Result Implements IInstance.ConsoleMessage
            Return [Call]("ConsoleMessage", 0)
        End Function

        ''' <summary>A console message to one session (0: everyone).</summary>
        Public Function ConsoleMessage(ByVal session As Integer) As Result Implements IInstance.ConsoleMessage
            Return [Call]("ConsoleMessage", session)
        End Function

        Public Function Teleport(ByVal session As Integer) As Result Implements IInstance.Teleport
            Return [Call]("Teleport", session)
        End Function

        Public Function UrlSend(ByVal session As Integer, ByVal url As String) As Result Implements IInstance.UrlSend
            Return [Call]("UrlSend", session, url)
        End Function

        ''' <summary>Sets AvatarSession and the session's IPv4 address (attribute 216).</summary>
        Public Function Address(ByVal session As Integer) As Result Implements IInstance.Address
            Return CallWithCallback("CallbackAddress", CallbackAddressEvent IsNot Nothing, "Address", session)
        End Function

        ''' <summary>Answers from the world's rights attributes sent on Enter.</summary>
        Public Function HasWorldRight(ByVal citizen As Integer, ByVal right As Global.AW.Attributes) As Boolean Implements IInstance.HasWorldRight
            Return Utility.InRightsList(GetString(right), citizen)
        End Function

        Public Function CitizenAttributesByNumber(ByVal citizen As Integer) As Result Implements IInstance.CitizenAttributesByNumber
            Return [Call]("CitizenAttributesByNumber", citizen)
        End Function

        Public Function CitizenAttributesByName(ByVal name As String) As Result Implements IInstance.CitizenAttributesByName
            Return [Call]("CitizenAttributesByName", name)
        End Function

        ''' <summary>Each world comes as an EventWorldInfo; WorldListMore is set False.</summary>
        Public Function WorldList() As Result Implements IInstance.WorldList
            Return [Call]("WorldList")
        End Function

        ''' <summary>Ejects EjectSession for EjectDuration seconds.</summary>
        Public Function WorldEject() As Result Implements IInstance.WorldEject
            Return [Call]("WorldEject")
        End Function

        Public Function WorldAttributesChange() As Result Implements IInstance.WorldAttributesChange
            Return [Call]("WorldAttributesChange")
        End Function

        Public Function UniverseAttributesChange() As Result Implements IInstance.UniverseAttributesChange
            Return [Call]("UniverseAttributesChange")
        End Function

        Public Function Listen(ByVal channels As ChatChannels) As Result Implements IInstance.Listen
            Return [Call]("Listen", CInt(channels))
        End Function

        Public Function HudCreate() As Result Implements IInstance.HudCreate
            Return CallWithCallback("CallbackHudResult", CallbackHudResultEvent IsNot Nothing, "HudCreate")
        End Function

        Public Function HudDestroy(ByVal session As Integer, ByVal id As Integer) As Result Implements IInstance.HudDestroy
            Return [Call]("HudDestroy", session, id)
        End Function

        ''' <summary>The objects of the 3 x 3 sectors around a sector, as EventCellBegin / EventCellObject.</summary>
        Public Function Query(ByVal sectorX As Integer, ByVal sectorZ As Integer, ByVal sequence As Integer(,)) As Result Implements IInstance.Query
            ' The sequence argument is ignored, so every call asks the server for all objects of
            ' the sectors, whatever sequence numbers the caller holds; the C SDK's aw_query uses
            ' this array to return only cells whose sequence numbers changed since the caller's
            ' last query.
            Return CallWithCallback("CallbackCellResult", CallbackCellResultEvent IsNot Nothing, "Query", sectorX, sectorZ, 3)
        End Function

        ''' <summary>The objects of the 5 x 5 sectors around a sector.</summary>
        Public Function Query5x5(ByVal sectorX As Integer, ByVal sectorZ As Integer, ByVal sequence As Integer(,)) As Result Implements IInstance.Query5x5
            ' As in Query, the sequence argument is ignored and every sector's objects are sent
            ' again; the SDK's 5 x 5 query uses it to send only changed cells.
            Return CallWithCallback("CallbackCellResult", CallbackCellResultEvent IsNot Nothing, "Query", sectorX, sectorZ, 5)
        End Function

        ''' <summary>The objects of the cell after CellIterator; CellIterator becomes -1 after the last.</summary>
        Public Function CellNext() As Result Implements IInstance.CellNext
            Return CallWithCallback("CallbackCellResult", CallbackCellResultEvent IsNot Nothing, "CellNext")
        End Function

        Public Function ObjectAdd() As Result Implements IInstance.ObjectAdd
            Return [Call]("ObjectAdd")
        End Function

        Public Function ObjectDelete() As Result Implements IInstance.ObjectDelete
            Return [Call]("ObjectDelete")
        End Function

        ''' <summary>Like ObjectAdd, keeping ObjectOwner and ObjectBuildTimestamp.</summary>
        Public Function ObjectLoad() As Result Implements IInstance.ObjectLoad
            Return [Call]("ObjectLoad")
        End Function

        ''' <summary>Sets the attributes of the object whose ObjectId (or ObjectNumber) is set.</summary>
        Public Function ObjectQuery() As Result Implements IInstance.ObjectQuery
            Return [Call]("ObjectQuery")
        End Function

        Public Function DeleteAllObjects() As Result Implements IInstance.DeleteAllObjects
            Return [Call]("DeleteAllObjects")
        End Function

        ''' <summary>
        ''' Sets the Ejection... attributes of the world ejection after the one whose EjectionAddress
        ''' is set (start with 0), or returns NoSuchEjection after the last.
        ''' </summary>
        Public Function WorldEjectionNext() As Result Implements IInstance.WorldEjectionNext
            Return [Call]("WorldEjectionNext")
        End Function

        ''' <summary>Lifts the world ejection whose EjectionAddress is set.</summary>
        Public Function WorldEjectionDelete() As Result Implements IInstance.WorldEjectionDelete
            Return [Call]("WorldEjectionDelete")
        End Function

        Public Function UniverseEjectionNext() As Result Implements IInstance.UniverseEjectionNext
            Return [Call]("UniverseEjectionNext")
        End Function

        Public Function UniverseEjectionDelete() As Result Implements IInstance.UniverseEjectionDelete
            Return [Call]("UniverseEjectionDelete")
        End Function

        ''' <summary>Logs out and closes the connection; nothing more is raised for this instance.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            If _disposed Then Return
            _disposed = True
            If Connected Then
                Try
                    Dim message As New JObject
                    message("id") = Interlocked.Increment(_nextId)
                    message("op") = "Dispose"
                    message("args") = New JArray
                    message("attrs") = New JObject
                    _writer.WriteLine(message.ToString(Formatting.None))
                Catch ex As Exception
                End Try
            End If
            CloseConnection()
        End Sub

#End Region

    End Class

End Namespace
